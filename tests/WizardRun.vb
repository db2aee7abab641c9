Imports System.Reflection

''' <summary>
''' Runs the wizard as Sub Main opens it (ShowDialog) and calls steps once the wizard has loaded its
''' data on its first activation. Meanwhile a timer answers the modal windows it opens: message boxes
''' are read into Messages and closed; another dialog goes to the next handler in Dialogs (or is
''' closed and noted in Messages when none is queued). Needs a window manager on the display.
''' </summary>
Public Class WizardRun

    Private ReadOnly xId As Integer
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Dialogs As New Queue(Of Action(Of Form))
    Public Property Result As DialogResult
    Private xError As Exception

    Public Sub New(id As Integer)
        xId = id
    End Sub

    ''' <summary>Runs the wizard on a thread of its own, so that each run has a message queue of its own.</summary>
    Public Sub Run(steps As Action(Of xEBD620010))
        Dim xThread As New Threading.Thread(Sub() Show(steps))
        xThread.SetApartmentState(Threading.ApartmentState.STA)
        xThread.Start()
        xThread.Join()
        If xError IsNot Nothing Then Throw New Exception(xError.Message, xError)
    End Sub

    Private Sub Show(steps As Action(Of xEBD620010))
        Dim xWatch As Stopwatch = Stopwatch.StartNew()
        Dim xSeen As New Dictionary(Of Form, Integer)
        Using xForm As New xEBD620010 With {.ScheduleId = xId}, xTimer As New Timer With {.Interval = 50}
            ' Steps run from the message loop, not from the timer's tick, which Mono does not re-enter.
            AddHandler xForm.Activated,
                Sub()
                    If xWatch Is Nothing Then Exit Sub
                    xWatch = Nothing
                    xForm.BeginInvoke(New MethodInvoker(
                        Sub()
                            Try
                                steps(xForm)
                            Catch ex As Exception
                                xError = ex
                            End Try
                            If xForm.Visible AndAlso xForm.DialogResult = DialogResult.None Then xForm.Close()
                        End Sub))
                End Sub
            AddHandler xTimer.Tick,
                Sub()
                    For Each xOpen As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot xForm AndAlso x.Visible).ToList()
                        xSeen(xOpen) = If(xSeen.ContainsKey(xOpen), xSeen(xOpen), 0) + 1
                        If xOpen.GetType().Name = "MessageBoxForm" Then
                            ' Closed at each tick until it goes: Mono drops a Close that comes before the box's loop starts.
                            If xSeen(xOpen) = 1 Then Messages.Add(CStr(xOpen.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(xOpen)))
                            xOpen.Close()
                        ElseIf xSeen(xOpen) = 2 AndAlso Dialogs.Count > 0 Then
                            Dialogs.Dequeue()(xOpen)
                        ElseIf xSeen(xOpen) >= 2 Then
                            If xSeen(xOpen) = 2 Then Messages.Add("Unexpected dialog: " & xOpen.Text)
                            xOpen.Close()
                        End If
                    Next
                    If xWatch IsNot Nothing AndAlso xWatch.Elapsed.TotalSeconds > 30 Then
                        xError = New Exception("The wizard was never activated: is a window manager running?")
                        xForm.Close()
                    End If
                End Sub
            xTimer.Start()
            Result = xForm.ShowDialog()
        End Using
    End Sub

    ''' <summary>Clicks the button with that text inside a control, as a user does.</summary>
    Public Shared Sub Press(parent As Control, text As String)
        Descendants(parent).OfType(Of Button)().First(Function(x) x.Text = text).PerformClick()
        Application.DoEvents()
    End Sub

    Public Shared Function Descendants(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

End Class
