' Turns protein sequences in FASTA form into a per-residue prediction report. The input comes
' either from text typed into a box or from a chosen text file, and the report goes to a chosen
' output file. Button3_Click does all the work: it joins each record onto one line and cuts one
' 17-character window per residue. Each window becomes 21 letter percentages in the sparse text
' format that svm_classify reads, and that program then scores every window against the copied
' model. All intermediate files sit at fixed paths under C:\tmp and are rewritten for each
' sequence, so the steps must run in the order written.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class DNAint
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged

    End Sub

    ''' <summary>
    ''' Fires only when the user confirms the dialog opened by Button1_Click; the chosen path goes
    ''' into TextBox3, which Button3_Click treats as the uploaded input file.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        TextBox3.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' The confirmed path lands in TextBox2, the report file that Button3_Click creates or
    ''' overwrites.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        TextBox2.Text = SaveFileDialog1.FileName
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The filter is set just before showing, so only .txt files are listed; a cancelled dialog
        ' leaves TextBox3 unchanged because FileOk does not fire.
        OpenFileDialog1.Filter = "Text File|*.txt"
        OpenFileDialog1.ShowDialog()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        SaveFileDialog1.Filter = "Text File|*.txt"
        SaveFileDialog1.ShowDialog()

    End Sub

    ''' <summary>
    ''' Files are written and read back in this chain: input.txt, sfasta.txt, then for each sequence
    ''' pattern.txt, aminopat.txt, svmpatt.txt, svmpat.txt and svm-score.txt. Each stage opens the
    ''' previous stage's file by its fixed name, so renaming one file means changing both its writer
    ''' and its reader.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim inputdir As String
        Dim reportfilestream As FileStream
        Dim inputwriter As StreamWriter
        Dim inputreader As StreamReader
        Dim svmpatternwriter As StreamWriter
        Dim svmscorereader As StreamReader
        Dim svmscorefile As FileStream
        Dim probabilitydigit As Integer
        Dim svmscore As Double

        inputdir = System.Windows.Forms.Application.StartupPath

        ' C:\tmp may hold other programs' files, so it is only made when missing and nothing in it
        ' is deleted.
        If Not My.Computer.FileSystem.DirectoryExists("C:\tmp\") Then
            MkDir("C:\tmp\")
        End If
        ' The classifier and model are copied, with overwrite, before any input is checked, so a
        ' run stopped by the checks below still leaves both copies in C:\tmp.
        File.Copy(Path.Combine(inputdir, "svm_classify.exe"), "C:\tmp\svm_classify.exe", True)
        File.Copy(Path.Combine(inputdir, "DNA-MODEL.txt"), "C:\tmp\DNA-MODEL.txt", True)

        ' Exactly one source is accepted: typed text in TextBox1 or a file path in TextBox3.
        ' Having neither or both stops the run before any input file is written.
        If TextBox1.Text = "" And TextBox3.Text = "" Then
            MsgBox("Please enter/upload your FASTA sequence")
            Exit Sub
        ElseIf TextBox1.Text <> "" And TextBox3.Text <> "" Then
            MsgBox("Input from both sources (enter & upload) detected")
            Exit Sub
        End If

        If TextBox2.Text = "" Then
            MsgBox("Please select output (result) file")
            Exit Sub
        End If

        ' Whichever source is used, the raw FASTA ends up in C:\tmp\input.txt, so the reformatting
        ' loop below reads from one place.
        If TextBox1.Text <> "" And TextBox3.Text = "" Then
            inputwriter = New StreamWriter("C:\tmp\input.txt")
            inputwriter.Write(TextBox1.Text)
            inputwriter.Close()
            inputwriter.Dispose()
        ElseIf TextBox1.Text = "" And TextBox3.Text <> "" Then
            FileCopy(TextBox3.Text, "C:\tmp\input.txt")
        End If

        Dim r As StreamReader = New StreamReader("C:\tmp\input.txt")
        Dim w As StreamWriter = New StreamWriter("C:\tmp\sfasta.txt")
        Dim line As String = ""
        Dim j As Integer = 0
        Dim elementlen As Integer = 0

        ' Rewrites the FASTA as one line per record: the header, the marker " ##", then all
        ' sequence lines joined with no separator. A newline goes before every header except the
        ' first. For example, ">sp|P1 x" followed by "MK" and "LV" becomes ">sp_P1x ##MKLV".
        While r.Peek <> -1
            line = r.ReadLine()

            If line.StartsWith(">") Then
                elementlen = line.Length
                If j <> 0 Then
                    w.WriteLine()
                End If
                line = line.Replace("|", "_")
                line = line.Replace(" ", "")
                ' The replacements can only shorten the header, so Math.Min picks the new length
                ' and the whole cleaned header is kept.
                line = line.Substring(0, Math.Min(elementlen, line.Length)) & " ##"
                w.Write(line)
                j = j + 1
            Else
                w.Write(line)
            End If
        End While
        r.Close()
        r.Dispose()

        w.Close()
        w.Dispose()


        ' FileMode.Create truncates an existing report, so each run replaces the previous one.
        reportfilestream = New FileStream(TextBox2.Text, FileMode.Create, FileAccess.Write)
        inputwriter = New StreamWriter(reportfilestream)
        inputwriter.Write("DNAint : Prediction of DNA Interacting Residues in a Protein Using Composition Profile of Patterns")
        inputwriter.WriteLine()
        inputwriter.WriteLine()

        ' The threshold text is echoed as typed. The same text is later parsed with the invariant
        ' culture, so it must use a dot as the decimal separator.
        inputwriter.Write("SVM Threshold Selected = " & ComboBox1.Text)

        inputwriter.WriteLine()
        inputwriter.WriteLine()
        inputwriter.WriteLine("*****************************")
        inputwriter.WriteLine()

        inputreader = New StreamReader("C:\tmp\sfasta.txt")

        Dim line1 As String = ""

        Dim seqname As String = ""
        While inputreader.Peek <> -1

            line1 = inputreader.ReadLine()
            ' record(0) is the header with its ">", and record(1) is the whole sequence.
            Dim record() As String = Regex.Split(line1, " ##")

            Dim seqlen As Integer = record(0).Length

            ' Drops the leading ">" so the report heading shows only the name.
            seqname = record(0).Substring(1, seqlen - 1)

            ' Splitting on an empty pattern puts an empty element before the first character and
            ' after the last, so "MKL" gives "", "M", "K", "L", "". Residue n therefore sits at
            ' index n, which is why the score loop below starts m at 1.
            Dim seqarr() As String = Regex.Split(record(1), "")
            Dim proteinlength As Integer = record(1).Length

            svmpatternwriter = New StreamWriter("C:\tmp\pattern.txt")
            Dim window As String
            Dim patternwin As Integer = 8
            Dim padding As String
            Dim len1, i, index2 As Integer
            Dim pieces() As String
            Dim j1 As Integer = 0
            padding = "X"
            ' j is reused here, so padding ends as 8 "X" characters.
            For j = 1 To patternwin - 1
                padding = padding & "X"
            Next j

            ' For ">name ##MKL", splitting on "#" gives ">name ", "" and "MKL". So pieces(2) is
            ' the sequence only while the header itself holds no "#".
            pieces = line1.Split("#")

            ' Eight X on each side give one 17-character window per residue, centred on it. For a
            ' 3-residue sequence the padded length is 19; i runs from 0 to 3 and the If keeps 0 to
            ' 2, giving exactly 3 windows to match 3 score lines later.
            pieces(2) = padding & pieces(2) & padding
            len1 = Len(pieces(2))
            For i = 0 To len1 - 17 + 1
                If (i < len1 - 17 + 1) Then
                    window = pieces(2).Substring(i, 17)
                    svmpatternwriter.Write(window)
                    svmpatternwriter.WriteLine()
                End If
            Next i
            svmpatternwriter.Close()
            svmpatternwriter.Dispose()
            Dim aminoreader As StreamReader = New StreamReader("C:\tmp\pattern.txt")
            Dim amino, temp3 As String
            Dim aminoarr As Array
            amino = "ACDEFGHIKLMNPQRSTVWYX"
            aminoarr = amino.ToCharArray()
            ' The array has upper bound 21, but only indexes 0 to 20 are filled and read: the 20
            ' standard amino acid letters plus the padding letter X.
            Dim elemcount(aminoarr.Length) As String
            Dim charindex As Integer
            For charindex = 0 To aminoarr.Length - 1
                elemcount(charindex) = aminoarr(charindex)
            Next charindex
            Dim aminowriter As StreamWriter = New StreamWriter("C:\tmp\aminopat.txt")
            While aminoreader.Peek <> -1
                line = aminoreader.ReadLine()
                index2 = 0
                temp3 = ""

                If line.Substring(0, 1) = ">" Then
                    aminowriter.WriteLine(line)
                    line = aminoreader.ReadLine()
                    If index2 <> 0 Then
                        aminowriter.WriteLine()
                    End If
                End If
                Dim compstr As String = ""
                Dim seqpattern As Double
                Dim windowlength As Double
                Dim percent As Double
                For j1 = 0 To 20
                    ' Counts one letter by splitting the window on it, since n occurrences give
                    ' n+1 parts. The count times 100 over the window length is a percentage; the
                    ' first window of any sequence holds 8 X, so its X value is 800/17, written as
                    ' 47.059.
                    seqpattern = (Regex.Split(line, elemcount(j1)).Length - 1) * 100
                    windowlength = line.Length
                    percent = seqpattern / windowlength
                    ' Invariant culture keeps a dot as the decimal point, so the commas stay
                    ' unambiguous as value separators.
                    compstr = compstr & Math.Round(percent, 3).ToString(Globalization.CultureInfo.InvariantCulture) & ","
                Next j1
                temp3 = temp3 & (compstr)
                ' Removes the trailing comma left by the loop, leaving 21 values per line.
                temp3 = (temp3.Substring(0, temp3.Length - 1))

                aminowriter.Write(temp3)
                aminowriter.Write(vbCrLf)
                index2 = index2 + 1
            End While
            aminowriter.Close()
            aminoreader.Close()
            Dim compositionreader As StreamReader = New StreamReader("C:\tmp\aminopat.txt")
            Dim svminputwriter As StreamWriter = New StreamWriter("C:\tmp\svmpatt.txt")
            While compositionreader.Peek <> -1
                line = compositionreader.ReadLine()
                If line.Substring(0, 1) = ">" Then
                    svminputwriter.WriteLine(line)
                Else
                    Dim split1() As String
                    split1 = line.Split(",")
                    ' Each line becomes a fixed label 0 followed by 1-based index:value pairs,
                    ' from 1 for A through 21 for X, the sparse layout svm_classify expects.
                    svminputwriter.Write(0 & " ")
                    For i = 1 To split1.Length
                        svminputwriter.Write(i & ":" & split1(i - 1) & " ")
                    Next i
                    svminputwriter.WriteLine()
                End If
            End While
            compositionreader.Close()
            compositionreader.Dispose()
            svminputwriter.Close()
            svminputwriter.Dispose()

            Dim replacereader As StreamReader = New StreamReader("C:\tmp\svmpatt.txt")

            Dim replacewriter As StreamWriter = New StreamWriter("C:\tmp\svmpat.txt")

            While replacereader.Peek <> -1
                line = replacereader.ReadLine()
                ' Rewrites values that are exactly 0 as 0.000, to match the three-decimal form of
                ' the others. The trailing space in the pattern keeps values such as :0.5
                ' untouched.
                replacewriter.Write(line.Replace(":0 ", ":0.000 "))
                replacewriter.Write(vbCrLf)
            End While
            replacewriter.Close()
            replacereader.Close()

            ' cmd /c runs the classifier and then exits; the arguments are the feature file, the
            ' model and the score file it writes. WaitForExit ensures svm-score.txt is complete
            ' before it is opened below.
            Dim myProcessStartInfo As New ProcessStartInfo _
            ("cmd.exe", "/cC:\tmp\svm_classify.exe C:\tmp\svmpat.txt C:\tmp\DNA-MODEL.txt C:\tmp\svm-score.txt")
            myProcessStartInfo.RedirectStandardOutput = True
            myProcessStartInfo.UseShellExecute = False
            myProcessStartInfo.CreateNoWindow = True

            Dim myProcess As New Process
            myProcess.StartInfo = myProcessStartInfo

            myProcess.Start()

            myProcess.WaitForExit()
            myProcess.Close()

            svmscorefile = New FileStream("C:\tmp\svm-score.txt", FileMode.Open, FileAccess.Read)
            svmscorereader = New StreamReader(svmscorefile)
            inputwriter.WriteLine()
            inputwriter.WriteLine("Sequence " & seqname & ", length " & proteinlength & " amino acids")
            ' The three row labels are each padded to 28 characters, so the sequence, the residue
            ' row and the digit row start in the same column.
            inputwriter.Write("Protein Sequence            ")
            inputwriter.Write(record(1))
            inputwriter.WriteLine()
            inputwriter.Write("Interactive Residues        ")
            Dim m As Integer = 1
            ' There is one score per window and so one per residue. A residue is printed when its
            ' score reaches the ComboBox1 threshold, otherwise a dash, so this row lines up under
            ' the sequence above.
            While (svmscorereader.Peek() <> -1)
                svmscore = Double.Parse(svmscorereader.ReadLine(), Globalization.CultureInfo.InvariantCulture)
                If svmscore >= Double.Parse(ComboBox1.Text, Globalization.CultureInfo.InvariantCulture) Then
                    inputwriter.Write(seqarr(m))
                Else
                    inputwriter.Write("-")
                End If
                m = m + 1

            End While

            inputwriter.WriteLine()
            svmscorereader.Close()
            svmscorereader.Dispose()
            Dim svmscorefile1 As FileStream
            Dim svmscorereader2 As StreamReader
            Dim probabilityscore As Double
            ' The score file is read a second time to print the digit row, one digit per residue,
            ' aligned with the two rows above it.
            svmscorefile1 = New FileStream("C:\tmp\svm-score.txt", FileMode.Open, FileAccess.Read)
            svmscorereader2 = New StreamReader(svmscorefile1)
            inputwriter.Write("Probability Scores [0-9]    ")
            While (svmscorereader2.Peek() <> -1)
                probabilityscore = Double.Parse(svmscorereader2.ReadLine(), Globalization.CultureInfo.InvariantCulture)
                ' Scores are clamped to the range -1.5 to 1.5 and mapped linearly as 3 times
                ' (score + 1.5). Assigning the Double to an Integer rounds half to even, so 0.2
                ' gives 5.1 then 5, and 0 gives 4.5 then 4.
                If probabilityscore < -1.5 Then
                    probabilitydigit = 0
                ElseIf probabilityscore > 1.5 Then
                    probabilitydigit = 9
                Else
                    probabilitydigit = ((probabilityscore + 1.5) * 9) / 3
                End If
                inputwriter.Write(probabilitydigit)

            End While
            inputwriter.WriteLine()
            svmscorereader2.Close()
            svmscorereader2.Dispose()
            inputwriter.WriteLine()

            ' The per-sequence files are removed so the next record starts fresh. sfasta.txt is
            ' still being read by the outer loop and is deleted only after it.
            File.Delete("C:\tmp\input.txt")
            File.Delete("C:\tmp\pattern.txt")
            File.Delete("C:\tmp\aminopat.txt")
            File.Delete("C:\tmp\svmpatt.txt")
            File.Delete("C:\tmp\svmpat.txt")
            File.Delete("C:\tmp\svm-score.txt")
            seqname = ""
        End While

        inputwriter.WriteLine()
        inputwriter.WriteLine("*****************************")
        inputwriter.Write("for more details contact at: contact@bio-institute.example")
        ' The reader and the report writer stay open across every sequence and are closed only
        ' here, after the last record.
        inputreader.Close()
        inputreader.Dispose()
        inputwriter.Close()
        inputwriter.Dispose()
        File.Delete("C:\tmp\sfasta.txt")

        ' The copied classifier and model are removed after a successful run. C:\tmp and anything
        ' else in it stay.
        If My.Computer.FileSystem.DirectoryExists("C:\tmp\") Then
            File.Delete("C:\tmp\svm_classify.exe")
            File.Delete("C:\tmp\DNA-MODEL.txt")
        Else
        End If

        MessageBox.Show("Success")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click


        ' Clears the typed sequence, output path and upload path, so the next run passes the
        ' source and output checks only after new input.
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""

    End Sub

    ''' <summary>
    ''' Also bound to Button4.Click and empty, so clicking Button4 runs both handlers with no added
    ''' effect.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub Submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Submit.Click

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Passing a web address to Process.Start opens it with the system's default handler; the
        ' other link handlers below work the same way.
        System.Diagnostics.Process.Start("http://www.bio-institute.example/lab/")
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        System.Diagnostics.Process.Start("http://www.bio-institute.example/lab/")

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://team-member.example/")
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub

    Private Sub Webserver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebServer.Click

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.bio-institute.example/lab/drona/")
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        System.Diagnostics.Process.Start("http://www.bio-institute.example/lab/drona/")
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click

    End Sub

    Private Sub PictureBox1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

    End Sub

    Private Sub Features_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Features.Click

    End Sub

    Private Sub Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Help.Click

    End Sub

    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label17.Click

    End Sub

    Private Sub LinkLabel9_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        System.Diagnostics.Process.Start("http://bioinfo-centre.example/")
    End Sub

    Private Sub LinkLabel10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        System.Diagnostics.Process.Start("http://www.bio-institute.example/lab/")
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        System.Diagnostics.Process.Start("http://www.bio-institute.example/lab/dnabinder")
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        System.Diagnostics.Process.Start("http://www.bio-institute.example/lab/rnapred")
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        System.Diagnostics.Process.Start("http://www.bio-institute.example/lab/pprint")
    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        System.Diagnostics.Process.Start("http://www.drug-discovery.example/")
    End Sub
End Class
