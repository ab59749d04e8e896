Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Net.Sockets

Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' LoadSettings assigns ComboBox3.SelectedIndex, txtpri.Text and txtsecond.Text, so their
        ' change handlers run during load. They apply the language and write the same values
        ' straight back into My.Settings.
        LoadSettings()
        ' Assigning Checked raises CheckedChanged whenever the value actually changes, so loading
        ' can call AutoStart.EnableAutoStart or DisableAutoStart as a side effect.
        chkstartup.Checked = AutoStart.IsAutoStartEnabled()
    End Sub

    Public Sub LoadSettings()
        ' A stored Language outside the list's index range makes this assignment throw. A stored
        ' -1 clears the selection.
        ComboBox3.SelectedIndex = My.Settings.Language
        txtpri.Text = My.Settings.PrimaryDNS
        txtsecond.Text = My.Settings.SecondaryDNS

        ' The first IPv4 address of an active network adapter other than loopback.
        lblocalip.Text = "-"
        Try
            For Each adapter As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                If adapter.OperationalStatus = OperationalStatus.Up AndAlso adapter.NetworkInterfaceType <> NetworkInterfaceType.Loopback Then
                    For Each address As UnicastIPAddressInformation In adapter.GetIPProperties().UnicastAddresses
                        If address.Address.AddressFamily = AddressFamily.InterNetwork Then
                            lblocalip.Text = address.Address.ToString()
                            ' Exit Try leaves both loops at once, keeping the first match. With no
                            ' match, or if enumeration throws, the label keeps "-".
                            Exit Try
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
        End Try

        ' The lookup service answers with the caller's public address as plain text.
        Try
            Using client As New WebClient()
                ' The download blocks the UI thread until the service answers or fails. Any
                ' failure, such as an unreachable host or a bad URL, shows "-". Trim drops a
                ' trailing newline from the reply.
                lbpublicip.Text = client.DownloadString(My.Settings.PublicIPUrl).Trim()
            End Using
        Catch ex As Exception
            lbpublicip.Text = "-"
        End Try
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Same order as the help and licence files: 0 English, 1 _id, 2 _cn, 3 _th, 4 _vn.
        If ComboBox3.SelectedIndex = 0 Then
            lang.langdefault()
        ElseIf ComboBox3.SelectedIndex = 1 Then
            lang.langIndonesia()
        ElseIf ComboBox3.SelectedIndex = 2 Then
            lang.langChinese()
        ElseIf ComboBox3.SelectedIndex = 3 Then
            lang.langThai()
        ElseIf ComboBox3.SelectedIndex = 4 Then
            lang.langVietnam()
        End If
        ' With no selection (-1), no language method runs, but -1 is still stored and later
        ' restored as an empty selection.
        My.Settings.Language = ComboBox3.SelectedIndex
    End Sub

    Private Sub txtpri_TextChanged(sender As Object, e As EventArgs) Handles txtpri.TextChanged
        ' Runs on every keystroke, so the setting always mirrors the box, and LoadSettings puts
        ' back whatever was last typed.
        My.Settings.PrimaryDNS = txtpri.Text
    End Sub

    Private Sub txtsecond_TextChanged(sender As Object, e As EventArgs) Handles txtsecond.TextChanged
        My.Settings.SecondaryDNS = txtsecond.Text
    End Sub

    Private Sub chkstartup_CheckedChanged(sender As Object, e As EventArgs) Handles chkstartup.CheckedChanged
        If chkstartup.Checked Then
            AutoStart.EnableAutoStart()
        Else
            AutoStart.DisableAutoStart()
        End If
    End Sub

    Private Sub btnchrome_Click(sender As Object, e As EventArgs) Handles btnchrome.Click
        RegistryCleaner.RemoveGoogleChromePolicies()
    End Sub

    Private Sub btnwidget_Click(sender As Object, e As EventArgs) Handles btnwidget.Click
        ' The widget's logo closes it and shows this form again.
        Me.Hide()
        ' frmWidget is the default instance; once the widget has been closed and disposed, the
        ' next access here builds a fresh form.
        frmWidget.Show()
    End Sub

    Private Sub lbabout_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lbabout.LinkClicked
        ' ShowDialog blocks until the About window closes; the Handles clause fires only for the
        ' first link, as raised by Ui.Click.
        frmAbout.ShowDialog()
    End Sub
End Class
