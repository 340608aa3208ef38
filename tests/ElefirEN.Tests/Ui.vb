Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs test code on one UI thread, as the program runs: the forms' default instances
''' (My.Forms) belong to the thread that made them.
''' </summary>
Public Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly UiThread As Thread = StartThread()

    Private Function StartThread() As Thread
        ' The main menu's automatic update check, at its first opening, is left to the test of it.
        Elefir_EN.My.MySettings.Default.UpdateCheck = Today
        Dim t As New Thread(Sub()
                                For Each job As Action In Work.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Runs body on the UI thread and waits for it; its exception is thrown here.
    ''' </summary>
    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             body()
                             Application.DoEvents()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("The UI thread did not finish.")
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Answers the next modal window (a message box or dialog) opened on the UI thread: it
    ''' records its text and closes it with result. Returns the texts seen, in order.
    ''' </summary>
    Public Function AnswerModals(ByVal result As DialogResult, Optional ByVal count As Integer = 1) As List(Of String)
        Dim seen As New List(Of String)
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.Modal AndAlso Not known.Contains(f) Then
                                           known.Add(f)
                                           seen.Add(String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)) & " " & f.Text)
                                           f.DialogResult = result
                                           If seen.Count >= count Then timer.Stop()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Return seen
    End Function

    ''' <summary>
    ''' Lets the UI thread handle its pending messages for a while.
    ''' </summary>
    Public Sub Pump(Optional ByVal milliseconds As Integer = 200)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            System.Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub
End Module
