''' <summary>
''' Checks a password typed into TextBox1. When Button1 is clicked and the text matches, it shows a
''' message, starts one web address and then the same second address 43 times, and ends the program.
''' Any other text gets an error box and leaves the form open. Button2 shows a message and ends the
''' program.
''' </summary>
Public Class Polka_2_Bonus

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The comparison is an exact, case-sensitive match against a fixed literal, so surrounding
        ' spaces or a different letter case count as a wrong password.
        If TextBox1.Text = "qt5P3ivt" Then
            MsgBox("Zpět k začátku")
            ' Process.Start on a bare web address lets the shell open it with the default handler,
            ' usually the browser. Each call returns without waiting for the page.
            Process.Start("www.omfgdogs.com")
            ' These calls run back to back, so the handler launches 44 starts in total before it
            ' reaches End.
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            Process.Start("www.leekspin.com")
            End
        Else
            ' An empty box is checked separately so it gets its own message instead of the
            ' wrong-password one.
            If TextBox1.Text = "" Then
                MsgBox("Musíš zadat heslo!", MsgBoxStyle.Critical, "Error")
            Else
                MsgBox("Špatné heslo", MsgBoxStyle.Critical, "Error")
            End If
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MsgBox("Proč?", MsgBoxStyle.Information, "Ne")
        End
    End Sub
End Class
