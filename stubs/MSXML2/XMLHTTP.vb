' STAND-IN: the Windows COM component MSXML2.XMLHTTP, which this machine does not have. Compiled
' into the program, so that CreateObject("MSXML2.XMLHTTP") finds it by its ProgId. Only the
' members that FormNwkConfig calls; the request is made for real with HttpWebRequest.
<System.Runtime.InteropServices.ProgId("MSXML2.XMLHTTP")>
Public Class XMLHTTP
    Private Request As System.Net.HttpWebRequest
    Private Text As String

    Public Sub Open(ByVal method As String, ByVal url As String, ByVal asyncRequest As Boolean)
        Request = CType(System.Net.WebRequest.Create(url), System.Net.HttpWebRequest)
        Request.Method = method
    End Sub

    Public Sub Send()
        Using response = Request.GetResponse(), reader As New System.IO.StreamReader(response.GetResponseStream())
            Text = reader.ReadToEnd()
        End Using
    End Sub

    Public ReadOnly Property responseText As String
        Get
            Return Text
        End Get
    End Property
End Class
