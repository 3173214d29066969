''' <summary>
''' Gates the test screen: OK opens FormTest and closes this form when the typed text matches the
''' constant, otherwise clears the box and warns.
''' </summary>
Public Class FormPassword

    ' The factory password that opens the test screen.
    Const TestPassword As String = "CalraTest"

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If TextPassword.Text = TestPassword Then
            FormTest.Show()
            Me.Close()
        Else
            TextPassword.Text = ""
            MsgBox("Wrong password")
        End If
    End Sub

End Class
