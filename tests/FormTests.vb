Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Jobs 3 and 4 in this process: OK is clicked on a shown form, and the box that it opens is
' read and closed from a timer, since the box is modal.
Public Class FormTests

    Private Shared Function ClickOK(ByVal form As Polka_2_Bonus.Polka_2_Bonus, ByVal password As String) As String()
        Dim seen As String() = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    If box IsNot form Then
                        timer.Stop()
                        Dim message = box.GetType().GetProperty("UIAMessage", BindingFlags.NonPublic Or BindingFlags.Instance)
                        seen = {CStr(message.GetValue(box)), box.Text}
                        box.Close()
                        Exit For
                    End If
                Next
            End Sub
        form.Controls("TextBox1").Text = password
        timer.Start()
        CType(form.Controls("Button1"), Button).PerformClick()
        timer.Dispose()
        Return seen
    End Function

    <Theory>
    <InlineData("   ", "Špatné heslo")>
    <InlineData("", "Musíš zadat heslo!")>
    Public Sub AWrongOrEmptyPasswordShowsItsErrorAndTheWindowStays(ByVal password As String, ByVal message As String)
        Using form As New Polka_2_Bonus.Polka_2_Bonus()
            form.Show()
            Assert.Equal({message, "Error"}, ClickOK(form, password))
            Assert.True(form.Visible)
        End Using
        ' Lets the closed window leave the screen before the program's own window is sought.
        Application.DoEvents()
    End Sub
End Class
