''' <summary>
''' Presses Submit (Button3) from a temporary working folder, where its C:\tmp names land. The
''' expected rows are worked out by hand from DNA-MODEL.txt: a window scores 0.04 for each percent
''' of K and R, -0.04 for each percent of D and E, less 0.95.
''' </summary>
<Collection("DNAint form")>
Public Class SubmitTests
    Implements IDisposable

    Private Const Input = ">first" & vbCrLf & "KKKKKKKKK" & vbCrLf & "GGGGGGGGG" & vbCrLf & vbCrLf & ">sp|P2 acidic" & vbCrLf & "ADEDA" & vbCrLf
    Private ReadOnly startFolder As String = Environment.CurrentDirectory
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly report As String = Path.Combine(folder, "report.txt")

    Public Sub New()
        Environment.CurrentDirectory = folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = startFolder
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' In "first", residue p's window holds 9 K up to p = 8, then one K fewer each step; a residue is
    ''' shown from 5 K (score 0.226) and hidden at 4 K (-0.009). "ADEDA" scores -1.656, below -1.5.
    ''' </summary>
    Private Shared Function Expected(threshold As String, firstInteractive As String) As String
        Return String.Join(Environment.NewLine, {
            "DNAint : Prediction of DNA Interacting Residues in a Protein Using Composition Profile of Patterns", "",
            "SVM Threshold Selected = " & threshold, "",
            "*****************************", "", "",
            "Sequence first, length 18 amino acids",
            "Protein Sequence            KKKKKKKKKGGGGGGGGG",
            "Interactive Residues        " & firstInteractive,
            "Probability Scores [0-9]    888888888776544322", "", "",
            "Sequence sp_P2acidic, length 5 amino acids",
            "Protein Sequence            ADEDA",
            "Interactive Residues        -----",
            "Probability Scores [0-9]    00000", "", "",
            "*****************************",
            "for more details contact at: contact@bio-institute.example"})
    End Function

    <Fact>
    Public Sub TypedSequencesAreScoredIntoTheReport()
        ' Another program's file in C:\tmp, which Submit shares.
        Dim otherFile = Path.Combine(Directory.CreateDirectory("C:\tmp\").FullName, "notes.txt")
        File.WriteAllText(otherFile, "kept")
        Using form = FormTests.ShownOnSubmit()
            form.TextBox1.Text = Input
            form.TextBox2.Text = report
            Assert.Equal({"Success"}, Messages(form.Button3))
        End Using
        Assert.Equal(Expected("0.0", "KKKKKKKKKGGGG-----"), File.ReadAllText(report))
        Assert.Equal("kept", File.ReadAllText(otherFile))
    End Sub

    <Fact>
    Public Sub UploadedFileIsScoredAgainstTheChosenThreshold()
        File.WriteAllText(Path.Combine(folder, "input.txt"), Input)
        Using form = FormTests.ShownOnSubmit()
            form.TextBox3.Text = Path.Combine(folder, "input.txt")
            form.TextBox2.Text = report
            form.ComboBox1.SelectedItem = "0.5"
            ' A culture whose decimal separator is a comma gives the same report.
            Dim culture = CultureInfo.CurrentCulture
            CultureInfo.CurrentCulture = New CultureInfo("de-DE")
            Try
                Assert.Equal({"Success"}, Messages(form.Button3))
            Finally
                CultureInfo.CurrentCulture = culture
            End Try
        End Using
        Assert.Equal(Expected("0.5", "KKKKKKKKKGG-------"), File.ReadAllText(report))
    End Sub

    <Fact>
    Public Sub EachCheckShowsItsMessageAndWritesNoReport()
        File.WriteAllText(Path.Combine(folder, "input.txt"), Input)
        Using form = FormTests.ShownOnSubmit()
            form.TextBox2.Text = report
            Assert.Equal({"Please enter/upload your FASTA sequence"}, Messages(form.Button3))
            form.TextBox1.Text = Input
            form.TextBox3.Text = Path.Combine(folder, "input.txt")
            Assert.Equal({"Input from both sources (enter & upload) detected"}, Messages(form.Button3))
            form.TextBox3.Text = ""
            form.TextBox2.Text = ""
            Assert.Equal({"Please select output (result) file"}, Messages(form.Button3))
        End Using
        Assert.False(File.Exists(report))
    End Sub
End Class
