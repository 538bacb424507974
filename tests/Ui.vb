Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one UI thread, the thread that owns the program's default form
''' instances (My.Forms keeps them per thread), and answers modal dialogs from their own loop.
''' </summary>
Public Module Ui
    Private marshal As Control

    Private Sub EnsureThread()
        If marshal IsNot Nothing Then Exit Sub
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                marshal = New Control()
                                ' Reading Handle makes the window that Invoke needs.
                                Dim handle As IntPtr = marshal.Handle
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Runs body on the UI thread and rethrows what it throws.</summary>
    Public Sub Run(body As Action)
        EnsureThread()
        Dim failure As Exception = Nothing
        marshal.Invoke(Sub()
                           Try
                               body()
                           Catch ex As Exception
                               failure = ex
                           End Try
                       End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Sets answer to run for the next modal form whose title is caption (any modal form for "");
    ''' it runs inside that form's loop once the form is shown, and is given the form. It is
    ''' dropped once owner, the dialog it was set from, has closed, or after 30 seconds.
    ''' </summary>
    Public Sub Answer(caption As String, answer As Action(Of Form), Optional owner As Form = Nothing)
        ' A timer, not a queued call: DoEvents under Mono runs queued calls until none is left, so
        ' one that queues itself again would never let the program's own waiting loops go on.
        Dim waited As Stopwatch = Stopwatch.StartNew()
        Dim poll As New System.Windows.Forms.Timer() With {.Interval = 20}
        AddHandler poll.Tick, Sub()
                                  For Each f As Form In Application.OpenForms
                                      If f.Visible AndAlso f.Modal AndAlso (caption = "" OrElse f.Text = caption) Then
                                          poll.Dispose()
                                          answer(f)
                                          Exit Sub
                                      End If
                                  Next
                                  If waited.Elapsed.TotalSeconds > 30 Then poll.Dispose()
                              End Sub
        If owner IsNot Nothing Then AddHandler owner.FormClosed, Sub() poll.Dispose()
        poll.Start()
    End Sub

    ''' <summary>Clicks the button of form f whose text, without its access key, is text.</summary>
    Public Sub Click(f As Control, text As String)
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then
                CType(c, Button).PerformClick()
                Exit Sub
            End If
            If c.HasChildren Then Click(c, text)
        Next
    End Sub

    ''' <summary>Raises a control's Click as a mouse click on it would.</summary>
    Public Sub ClickOn(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub
End Module
