''' <summary>
''' Opens a fixed secure document-management page in the form's embedded browser on load, but only
''' once a network connection was found. The address is first dropped from the Windows internet
''' cache so the page is fetched fresh rather than from a stored copy. A malformed address is
''' caught, printed to the console and passed to Main.UpdateStatusLog under a fixed tag.
''' </summary>
Public Class ViewJobApplication

    Private xURL As String
    Private xFunctionName As String
    Private xValue As String
    ''' <summary>
    ''' Read once when the form is constructed, so a connection change after that point is not seen
    ''' on load.
    ''' </summary>
    Private isAvailable As Boolean = My.Computer.Network.IsAvailable

    Public Declare Ansi Function DeleteUrlCacheEntry Lib "wininet.dll" Alias "DeleteUrlCacheEntryA" (ByVal lpszUrlName As String) As Integer


    Private Sub ViewJobApplication_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If Not isAvailable Then
                MessageBox.Show("Internet access required to use this software." & vbNewLine & "Please connect to the internet and try again", "No Internet Access", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            xURL = ""

            xURL = "https://www.welbeto.com/Secure/Application/Manage-Documents.aspx"

            If String.IsNullOrEmpty(xURL) Then Exit Sub
            'for now, ignore blank URL
            If xURL.Equals("about:blank") Then Exit Sub
            'does it have the prefix of http?  If not, add it
            If (xURL.StartsWith("http://") = False) And (xURL.StartsWith("https://") = False) Then
                xURL = "http://" + xURL
            End If
            DeleteUrlCacheEntry(xURL)
            WebBrowser.Navigate(New Uri(xURL))

            WebBrowser.AllowNavigation = True


        Catch ex As UriFormatException
            System.Console.WriteLine(ex.Message)
            xFunctionName = "DSP_URL_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
End Class
