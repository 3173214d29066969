''' <summary>
''' When the form loads, it sets its caption and fills two revision labels, one from
''' strTxt.VB_Sw_Rev.
''' </summary>
Public Class FormIPsearch

    Private Sub FormIPsearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Searching For Pumps"
        lblVbSwRev.Text = "1.01.010"
        lblVbSwRevtxt.Text = strTxt.VB_Sw_Rev
    End Sub

End Class
