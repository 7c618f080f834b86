Imports System.Reflection

''' <summary>
''' Presses a button of the shown form and answers the modal windows it opens: a timer of the
''' test's thread keeps ticking inside their modal loops.
''' </summary>
Friend Module Dialogs

    Sub Press(button As Button, answer As Action(Of Form))
        Dim answered As New HashSet(Of Form)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each window As Form In Application.OpenForms.Cast(Of Form).ToArray()
                        If window IsNot button.FindForm() AndAlso window.Visible AndAlso answered.Add(window) Then answer(window)
                    Next
                End Sub
            timer.Start()
            button.PerformClick()
        End Using
    End Sub

    ''' <summary>Presses the button and returns the text of each message box it showed, closing each.</summary>
    Function Messages(button As Button) As List(Of String)
        Dim shown As New List(Of String)
        Press(button, Sub(box)
                          shown.Add(PrivateField(box, GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic), "msgbox_text"))
                          box.Close()
                      End Sub)
        Return shown
    End Function

    ''' <summary>Presses the button and, in the file dialog it opens, types the path and presses Open or Save.</summary>
    Sub ChooseFile(button As Button, dialog As FileDialog, path As String)
        Press(button, Sub(window)
                          CType(PrivateField(dialog, GetType(FileDialog), "fileNameComboBox"), ComboBox).Text = path
                          CType(PrivateField(dialog, GetType(FileDialog), "openSaveButton"), Button).PerformClick()
                      End Sub)
    End Sub

    ' Mono's own dialogs keep these parts private.
    Private Function PrivateField(owner As Object, type As Type, name As String) As Object
        Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
    End Function
End Module
