' Opens one fixed portal page in the form's WebBrowser when the form loads, but only if a network
' was available. Before navigating, the handler clears any WinINet cached copy of the address
' through DeleteUrlCacheEntry, so the page is fetched fresh. A malformed address is logged through
' Main.UpdateStatusLog instead of being raised.
Imports System.Runtime.InteropServices

Public Class Dashboard
    Dim xURL As String
    Dim xFunctionName, xValue As String
    ''' <summary>
    ''' Evaluated once when the form is constructed, not again at each Load.
    ''' </summary>
    Dim isAvailable As Boolean = My.Computer.Network.IsAvailable
    Private Sub Dashboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If isAvailable = False Then
                MessageBox.Show("Internet access required to use this software." & vbCrLf & "Please connect to the internet and try again", "No Internet Access", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                xURL = ""
                xURL = "https://www.careerportal.example/Secure/Application/Dashboard.aspx"

                If String.IsNullOrEmpty(xURL) Then
                    Exit Sub
                End If

                'Homepage - Exit sub
                If xURL.Equals("about:blank") Then
                    Exit Sub
                End If

                'Prepend http:// if no URI found in entered URL
                If Not ((xURL.StartsWith("http://")) Or (xURL.StartsWith("https://"))) Then
                    xURL = "http://" & xURL
                End If

                'Remove the cached copy of the page
                DeleteUrlCacheEntry(xURL)

                'Human-readable code to navigate to a URL
                WebBrowser.Navigate(New Uri(xURL))
                WebBrowser.AllowNavigation = True
            End If
        Catch ex As UriFormatException 'Invalid URI specified
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_URL_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' VB marshals this String as ANSI by default, matching the "A" entry point, and callers ignore
    ''' the result.
    ''' </summary>
    Public Declare Function DeleteUrlCacheEntry Lib "wininet.dll" Alias "DeleteUrlCacheEntryA" ( _
      ByVal lpszUrlName As String) As Integer

End Class
