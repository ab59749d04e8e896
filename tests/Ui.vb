Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

' Runs test code on the one thread that owns every window, as the program's UI thread does, and
' answers the dialogs that the program shows.
Friend Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)()

    Sub New()
        ' No test fetches anything but 127.0.0.1: the lookup URL points at a port where nothing listens.
        DNSwift.My.MySettings.Default("PublicIPUrl") = "http://127.0.0.1:1/"
        Dim uiThread As New Thread(Sub()
                                       For Each item As Action In work.GetConsumingEnumerable()
                                           item()
                                       Next
                                   End Sub)
        uiThread.IsBackground = True
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
    End Sub

    Sub Run(action As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             action()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' Pumps window messages until the condition holds or the seconds run out.
    Function WaitFor(condition As Func(Of Boolean), seconds As Integer) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        While Not condition() AndAlso Date.Now < deadline
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return condition()
    End Function

    ' Clicks a control the way a user does, for controls without PerformClick.
    Sub Click(control As Control)
        Dim link As LinkLabel = TryCast(control, LinkLabel)
        If link IsNot Nothing Then
            Invoke(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
        Else
            Invoke(control, "OnClick", EventArgs.Empty)
        End If
    End Sub

    Private Sub Invoke(control As Control, handler As String, args As EventArgs)
        control.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {args})
    End Sub

    ' Runs the action and answers each modal window it opens with the button of that text, or its
    ' first button; returns each window's caption and message.
    Function Answering(answer As String, action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If dialog.Visible AndAlso dialog.Modal AndAlso dialog.DialogResult = DialogResult.None Then
                                           Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           shown.Add(dialog.Text & "|" & If(message Is Nothing, "", CStr(message.GetValue(dialog))))
                                           Dim buttons = dialog.Controls.OfType(Of Button)()
                                           Dim button As Button = If(buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = answer), buttons.First())
                                           button.PerformClick()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function
End Module
