' Shows a small status window with the local and public IP copied from Form1. When Form1 has a DNS
' server entered, it pings the primary server once a second on a background thread and writes each
' result to Label7, coloured blue or red. Load sets the language from Form1.ComboBox3, places the
' window and starts the loop. The running flag is shared between the UI thread and the loop, and
' closing the form clears it. The remaining handlers give the IP labels a hover highlight, toggle
' TopMost and return to Form1.
Imports System.Net.NetworkInformation
Imports System.Threading

Public Class frmWidget
    Private pingThread As Thread
    ''' <summary>
    ''' The loop tests this flag once per pass, so clearing it stops the loop only after the current
    ''' ping (up to 1000 ms) and sleep (1000 ms) finish.
    ''' </summary>
    Private running As Boolean = False

    Private Sub frmWidget_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the flag first lets the loop exit at its next check. Join waits only 1000 ms,
        ' which can be shorter than one pass, so Abort may follow.
        running = False

        If pingThread IsNot Nothing AndAlso pingThread.IsAlive Then
            If Not pingThread.Join(1000) Then
                pingThread.Abort()
            End If
        End If
    End Sub

    Private Sub frmWidget_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Indexes 0 to 4 each pick a language routine. Any other index, including -1 with nothing
        ' selected, leaves the text as designed.
        If Form1.ComboBox3.SelectedIndex = 0 Then
            lang.langdefault()
        ElseIf Form1.ComboBox3.SelectedIndex = 1 Then
            lang.langIndonesia()
        ElseIf Form1.ComboBox3.SelectedIndex = 2 Then
            lang.langChinese()
        ElseIf Form1.ComboBox3.SelectedIndex = 3 Then
            lang.langThai()
        ElseIf Form1.ComboBox3.SelectedIndex = 4 Then
            lang.langVietnam()
        End If

        ' Positions the window at the top-right corner of the primary screen
        Dim screenWorkingArea As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' Uses the working area's Right and Top, so a taskbar on the left or top is kept clear, plus a
        ' 10 px margin. An area from 0 to 1920 and a 350 px form give x = 1560.
        Me.Location = New Point(screenWorkingArea.Right - Me.Width - 10, screenWorkingArea.Top + 10)

        'load local ip and public ip
        Form1.LoadSettings()
        ' The values are copied once, after LoadSettings refreshes Form1's labels, and are not
        ' updated while the widget stays open.
        lblocalip.Text = Form1.lblocalip.Text
        lbpublicip.Text = Form1.lbpublicip.Text

        'set dns if custom dns failed
        If String.IsNullOrEmpty(Form1.txtpri.Text) AndAlso String.IsNullOrEmpty(Form1.txtsecond.Text) Then
            ' Dashes appear only when both fields are empty. With only the secondary filled, the
            ' Else branch runs with an empty primary as the ping host.
            Label4.Text = "-"
            Label3.Text = "-"
            Label7.Text = "-"
        Else
            Label4.Text = Form1.txtpri.Text
            Label3.Text = Form1.txtsecond.Text

            ' The flag stays True while the loop lives, so another Load call does not start a
            ' second thread.
            If running Then Return  ' prevent starting again

            running = True
            pingThread = New Thread(AddressOf PingLoop)
            ' A background thread does not keep the process alive after the forms close.
            pingThread.IsBackground = True
            pingThread.Start()
        End If
    End Sub

    Private Sub PingLoop()
        Dim pingSender As New Ping()
        ' The host is read once at thread start, so a later change to Label4 does not redirect the
        ' pings.
        Dim host As String = Label4.Text

        While running
            Try
                ' With the 1000 ms timeout plus the 1 s sleep, a pass with no reply takes about 2
                ' s.
                Dim reply As PingReply = pingSender.Send(host, 1000)
                Dim output As String

                If reply.Status = IPStatus.Success Then
                    output = "OK [" & Now.ToString("HH:mm:ss") & "] Reply from " & reply.Address.ToString() & " time=" & reply.RoundtripTime.ToString() & "ms"
                    ' The colour is set through BeginInvoke because this runs off the UI thread.
                    ' The text follows through UpdateTextBox.
                    Label7.BeginInvoke(New MethodInvoker(Sub() Label7.ForeColor = Color.Blue))
                Else
                    output = "BAD [" & Now.ToString("HH:mm:ss") & "] Request failed: " & reply.Status.ToString()
                    Label7.BeginInvoke(New MethodInvoker(Sub() Label7.ForeColor = Color.Red))
                End If
                UpdateTextBox(output)
            Catch ex As Exception
                ' Exceptions are shown in the same label and leave its colour as it was, and the
                ' loop keeps running.
                UpdateTextBox("[" & Now.ToString("HH:mm:ss") & "] Error: " & ex.Message)
            End Try

            Thread.Sleep(1000) ' Wait 1 second
        End While
        ' This is reached only after running turns False and the current pass completes.
        pingSender.Dispose()
    End Sub

    Private Sub UpdateTextBox(ByVal text As String)
        ' Use BeginInvoke to safely update the UI thread
        If Label7.InvokeRequired Then
            ' BeginInvoke hands the text to the UI thread without waiting, so a close that is joining
            ' the ping thread does not wait on a thread that waits on it.
            Label7.BeginInvoke(New MethodInvoker(Sub() UpdateTextBox(text)))
        Else
            ' On the UI thread the write happens directly. Calls from the ping thread arrive here
            ' through the re-queued call above.
            Label7.Text = text
        End If
    End Sub
    Private Sub lblocalip_Click(sender As Object, e As EventArgs) Handles lblocalip.Click
    End Sub

    Private Sub lblocalip_MouseEnter(sender As Object, e As EventArgs) Handles lblocalip.MouseEnter
        ' Inverts the colours while the pointer is over the label. MouseLeave restores them.
        lblocalip.BackColor = Color.Black
        lblocalip.ForeColor = Color.White
    End Sub

    Private Sub lblocalip_MouseLeave(sender As Object, e As EventArgs) Handles lblocalip.MouseLeave
        lblocalip.BackColor = SystemColors.ControlLightLight
        lblocalip.ForeColor = Color.Black
    End Sub

    Private Sub lbpublicip_Click(sender As Object, e As EventArgs) Handles lbpublicip.Click
    End Sub

    Private Sub lbpublicip_MouseEnter(sender As Object, e As EventArgs) Handles lbpublicip.MouseEnter
        lbpublicip.BackColor = Color.Black
        lbpublicip.ForeColor = Color.White
    End Sub

    Private Sub lbpublicip_MouseLeave(sender As Object, e As EventArgs) Handles lbpublicip.MouseLeave
        lbpublicip.BackColor = SystemColors.ControlLightLight
        lbpublicip.ForeColor = Color.Black
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' Flips TopMost and shows the switch icon that matches the new state.
        If Not Me.TopMost = True Then
            Me.TopMost = True
            PictureBox2.Image = My.Resources.icons8_switch_on_24
        ElseIf Me.TopMost = True Then
            Me.TopMost = False
            PictureBox2.Image = My.Resources.icons8_switch_off_24
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Closing fires FormClosing, which stops the ping thread before Form1 is shown.
        Me.Close()
        Form1.Show()
    End Sub

    Private Sub PictureBox1_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox1.MouseEnter
        PictureBox1.Image = My.Resources.DNSwift_off
    End Sub

    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = My.Resources.DNSwift
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
    End Sub
End Class
