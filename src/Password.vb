''' <summary>
''' Opens the change-password page in an embedded web browser when the form loads. The load handler
''' checks the connectivity flag, builds the address, removes its cached copy through the wininet
''' declaration, and then navigates, so the page is requested fresh. An invalid address is logged
''' instead of being thrown.
''' </summary>
Public Class Password
    Private xURL As String
    Private xFunctionName As String
    Private xValue As String
    ''' <summary>
    ''' Read once when the form object is created, so a connection made between construction and
    ''' Load is not noticed.
    ''' </summary>
    Dim isAvailable As Boolean = My.Computer.Network.IsAvailable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Declare Function DeleteUrlCacheEntry Lib "wininet.dll" _
Alias "DeleteUrlCacheEntryA" (ByVal lpszUrlName As String) As Integer

    Private Sub Password_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not isAvailable Then
                MessageBox.Show("Internet access required to use this software." & vbNewLine & "Please connect to the internet and try again", "No Internet Access", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            xURL = ""
            xURL = "https://www.jobportal.example/Secure/Application/Change-Password.aspx"
            If String.IsNullOrEmpty(xURL) Then Exit Sub
            If xURL.Equals("about:blank") Then Exit Sub
            If Not xURL.StartsWith("http://") And Not xURL.StartsWith("https://") Then xURL = "http://" + xURL

            ' Runs before Navigate so a cached copy of the page is not reused. Its integer result
            ' is ignored.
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
