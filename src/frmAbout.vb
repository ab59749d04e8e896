' Shows the program's about dialog: one button closes it, and two links open the help or license
' text file from the application folder. The language comes from the selected index of ComboBox3
' on Form1, which all three handlers read. The title comes from Form1's lbabout label, and on load
' the matching lang routine runs.
Imports System.Windows.Forms

Public Class frmAbout

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Index 0 opens help.txt, and indexes 1 to 4 open help_id, help_cn, help_th and help_vn. Any
    ''' other index, such as -1 with nothing selected, opens nothing.
    ''' </summary>
    Private Sub lbhelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbhelp.LinkClicked
        Try
            If Form1.ComboBox3.SelectedIndex = 0 Then
                Process.Start(System.IO.Path.Combine(Application.StartupPath, "help.txt"))
            ElseIf Form1.ComboBox3.SelectedIndex = 1 Then
                Process.Start(System.IO.Path.Combine(Application.StartupPath, "help_id.txt"))
            ElseIf Form1.ComboBox3.SelectedIndex = 2 Then
                Process.Start(System.IO.Path.Combine(Application.StartupPath, "help_cn.txt"))
            ElseIf Form1.ComboBox3.SelectedIndex = 3 Then
                Process.Start(System.IO.Path.Combine(Application.StartupPath, "help_th.txt"))
            ElseIf Form1.ComboBox3.SelectedIndex = 4 Then
                Process.Start(System.IO.Path.Combine(Application.StartupPath, "help_vn.txt"))
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same index-to-suffix mapping as the help link, so both must change together.
    ''' </summary>
    Private Sub lblicense_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblicense.LinkClicked
        Try
            If Form1.ComboBox3.SelectedIndex = 0 Then
                Process.Start(System.IO.Path.Combine(Application.StartupPath, "license.txt"))
            ElseIf Form1.ComboBox3.SelectedIndex = 1 Then
                Process.Start(System.IO.Path.Combine(Application.StartupPath, "license_id.txt"))
            ElseIf Form1.ComboBox3.SelectedIndex = 2 Then
                Process.Start(System.IO.Path.Combine(Application.StartupPath, "license_cn.txt"))
            ElseIf Form1.ComboBox3.SelectedIndex = 3 Then
                Process.Start(System.IO.Path.Combine(Application.StartupPath, "license_th.txt"))
            ElseIf Form1.ComboBox3.SelectedIndex = 4 Then
                Process.Start(System.IO.Path.Combine(Application.StartupPath, "license_vn.txt"))
            End If



        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Form1's ComboBox3 must already hold the language before this dialog loads.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = Form1.lbabout.Text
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

    End Sub
End Class
