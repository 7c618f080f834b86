''' <summary>
''' Checks that the DNAint form builds its tabs, threshold list and pictures, that Button4 empties
''' the three text boxes, and that Button1 and Button2 put the paths chosen in their file dialogs
''' into TextBox3 and TextBox2. ShownOnSubmit opens a shown form on the Submit tab, which
''' SubmitTests uses too. Sharing the "DNAint form" collection keeps xUnit from running these
''' classes in parallel.
''' </summary>
<Collection("DNAint form")>
Public Class FormTests

    <Fact>
    Public Sub WindowIsBuiltFromItsResources()
        Using form As New DNAint
            Assert.Equal(Split("Home About Features Submit Help Algorithm WebServer Team Contact WebLinks"),
                         form.TabControl1.TabPages.Cast(Of TabPage).Select(Function(page) page.Text).ToArray())
            ' Range(-10, 21) yields -10 through 10, so the list holds 21 items, from "-1.0"
            ' through "0.0" to "1.0", in steps of 0.1.
            Assert.Equal(Enumerable.Range(-10, 21).Select(Function(tenths) (tenths / 10).ToString("0.0")).ToArray(),
                         form.ComboBox1.Items.Cast(Of String).ToArray())
            Assert.Equal("0.0", form.ComboBox1.Text)
            Assert.NotNull(form.PictureBox1.Image)
            Assert.NotNull(form.PictureBox2.Image)
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheInputsAndTheReportFile()
        Using form = ShownOnSubmit()
            form.TextBox1.Text = ">a" & vbCrLf & "KR"
            form.TextBox2.Text = "report.txt"
            form.TextBox3.Text = "input.txt"
            form.Button4.PerformClick()
            Assert.Equal({"", "", ""}, {form.TextBox1.Text, form.TextBox2.Text, form.TextBox3.Text})
        End Using
    End Sub

    <Fact>
    Public Sub BrowseAndReportFilePutTheChosenPathsInTheirBoxes()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim input = Path.Combine(folder, "input.txt")
        File.WriteAllText(input, ">a" & vbLf & "KR")
        Using form = ShownOnSubmit()
            ' ChooseFile answers the open dialog from a timer, typing the path and pressing Open.
            ChooseFile(form.Button1, form.OpenFileDialog1, input)
            Assert.Equal(input, form.TextBox3.Text)
            Assert.Equal("Text File|*.txt", form.OpenFileDialog1.Filter)
            ChooseFile(form.Button2, form.SaveFileDialog1, Path.Combine(folder, "report.txt"))
            Assert.Equal(Path.Combine(folder, "report.txt"), form.TextBox2.Text)
        End Using
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' The caller owns the returned form and must dispose it, as each Using here does.
    ''' </summary>
    Friend Shared Function ShownOnSubmit() As DNAint
        Dim form As New DNAint
        form.Show()
        form.TabControl1.SelectedTab = form.Submit
        Return form
    End Function
End Class
