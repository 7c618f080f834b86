''' <summary>
''' Stand-in for the Windows command processor, which this machine lacks: "cmd.exe /c program
''' arguments" runs the .NET program with its arguments and returns its exit code. Mono hands the
''' arguments over shell-parsed, which drops every backslash ("/cC:tmpsvm_classify.exe",
''' "C:tmpsvmpat.txt"), so the folder name C:\tmp\ is put back first.
''' </summary>
Module Cmd

    Function Main(args As String()) As Integer
        Dim words = args.Select(Function(word) word.Replace("C:tmp", "C:\tmp\")).ToList()
        ' "/c" stands alone or is joined to the program's name.
        If words(0).Length = 2 Then words.RemoveAt(0) Else words(0) = words(0).Substring(2)
        Return AppDomain.CurrentDomain.ExecuteAssembly(words(0), words.Skip(1).ToArray())
    End Function
End Module
