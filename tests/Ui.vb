Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs every test body on one thread, as the program runs all its windows on one, and helps
''' the tests wait for the program and answer its message boxes.
''' </summary>
Friend Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()
    Private stuck As Boolean

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each item In Work.GetConsumingEnumerable()
                                    item()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Public Sub Run(ByVal body As Action)
        If stuck Then Throw New TimeoutException("An earlier test left the program waiting.")
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(120000) Then
            stuck = True
            Throw New TimeoutException("The program did not return within two minutes.")
        End If
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Now < until
    End Sub

    ''' <summary>The folder the program logs to: the first two characters of its folder.</summary>
    Public Function LogFolder() As String
        Return Path.Combine(Strings.Left(Application.StartupPath, 2), "WelbeTo-Logs")
    End Function

    ''' <summary>Drops the main window's default instance, so that the next use makes a new one.</summary>
    Public Sub DropMain()
        Using New Prompt(DialogResult.Yes)
            WelbeTo.My.MyProject.Forms.Main = Nothing
        End Using
    End Sub

    ''' <summary>The program's main window, the My.Forms default instance, shown and loaded.</summary>
    Public Function ShownMain() As WelbeTo.Main
        Dim main = WelbeTo.My.MyProject.Forms.Main
        If Not main.Visible Then main.Show()
        Pump(200)
        Return main
    End Function

    Public Sub Click(ByVal main As WelbeTo.Main, ByVal itemName As String)
        CType(GetType(WelbeTo.Main).GetProperty(itemName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main), ToolStripItem).PerformClick()
        Pump(200)
    End Sub

    Public Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function
End Module

''' <summary>Answers the next message box the program shows, and keeps its text and caption.</summary>
Friend NotInheritable Class Prompt
    Implements IDisposable
    Public Text As String
    Public Caption As String
    Private ReadOnly Poll As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Sub New(ByVal answer As DialogResult)
        AddHandler Poll.Tick, Sub()
                                  Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                  If box Is Nothing Then Return
                                  Poll.Stop()
                                  Text = CStr(Field(box, "msgbox_text"))
                                  Caption = box.Text
                                  box.DialogResult = answer
                              End Sub
        Poll.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Poll.Dispose()
    End Sub
End Class
