''' <summary>
''' Shows a fixed web page in the embedded browser when the form loads. It follows the same steps: a
''' connectivity check, a scheme check, clearing the cached copy and then navigating.
''' </summary>
Public Class ViewResumes

    Private xURL As String
    Private xFunctionName As String
    Private xValue As String
    ''' <summary>
    ''' Captured at construction, so the load handler does not query the network again.
    ''' </summary>
    Private isAvailable As Boolean = My.Computer.Network.IsAvailable
    Public Declare Function DeleteUrlCacheEntry Lib "wininet.dll" Alias "DeleteUrlCacheEntryA" (ByVal lpszUrlName As String) As Integer


    Private Sub ViewResumes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If Not isAvailable Then
                MessageBox.Show("Internet access required to use this software." & vbNewLine & "Please connect to the internet and try again", "No Internet Access", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            xURL = ""

            xURL = "https://www.portal.example/Secure/Application/Manage-Resume.aspx"

            If String.IsNullOrEmpty(xURL) Then Return
            If xURL.Equals("about:blank") Then Return

            If Not (xURL.StartsWith("http://") Or xURL.StartsWith("https://")) Then xURL = "http://" & xURL
            DeleteUrlCacheEntry(xURL)

            WebBrowser.Navigate(New Uri(xURL))
            WebBrowser.AllowNavigation = True

        Catch ex As UriFormatException
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_URL_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
