Imports System.IO
Imports System.Net
Imports DNSwift

' Every test works on the program's default form instances, on the one UI thread of Ui.
Public Class DNSwiftTests
    ''' <summary>
    ''' The per-user Run key. These tests read and write the real current-user registry.
    ''' </summary>
    Private Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"

    Public Sub New()
        ' Runs before each test; showing the already-visible shared form again has no effect.
        Ui.Run(Sub() Main.Show())
    End Sub

    Private ReadOnly Property Main As Form1
        Get
            ' The shared default instance, so language, DNS text and visibility carry over from
            ' one test to the next; each test sets what it depends on.
            Return DNSwift.My.MyProject.Forms.Form1
        End Get
    End Property

    <Fact>
    Public Sub PickingALanguageCaptionsAllWindowsAndTheCleanerMessages()
        Ui.Run(Sub()
                   ' The change handler runs synchronously, so captions on the other default forms
                   ' and the stored setting can be checked at once.
                   Main.ComboBox3.SelectedIndex = 1
                   Assert.Equal("Tentang", Main.lbabout.Text)
                   Assert.Equal("Baca Bantuan", DNSwift.My.MyProject.Forms.frmAbout.lbhelp.Text)
                   Assert.Equal("Selalu di Atas", DNSwift.My.MyProject.Forms.frmWidget.Label5.Text)
                   Assert.Equal("Apakah Anda ingin menghapusnya?", lang.c002)
                   Assert.Equal(1, DNSwift.My.MySettings.Default.Language)

                   Main.ComboBox3.SelectedIndex = 0
                   Assert.Equal("About", Main.lbabout.Text)
                   Assert.Equal("Read Help", DNSwift.My.MyProject.Forms.frmAbout.lbhelp.Text)
                   Assert.Equal("Always on Top", DNSwift.My.MyProject.Forms.frmWidget.Label5.Text)
                   Assert.Equal("Do you want to remove it?", lang.c002)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadSettingsFillsTheAddressesAndKeepsTheTypedDns()
        ' A port apart from the stub's default 8765, so a stand-alone stub run does not collide.
        Dim stub As HttpListener = PublicIpStub.Start(18765)
        Try
            Ui.Run(Sub()
                       DNSwift.My.MySettings.Default("PublicIPUrl") = "http://127.0.0.1:18765/"
                       Main.txtpri.Text = "9.9.9.9"
                       Main.LoadSettings()
                       Assert.Equal("127.0.0.1", Main.lbpublicip.Text)
                       ' If no active adapter has an IPv4 address, the label stays "-" and Parse
                       ' throws, failing this test.
                       Assert.Equal(Sockets.AddressFamily.InterNetwork, IPAddress.Parse(Main.lblocalip.Text).AddressFamily)
                       Assert.Equal("9.9.9.9", Main.txtpri.Text)

                       ' After Stop nothing accepts the connection, so the download fails and the
                       ' catch shows "-".
                       stub.Stop()
                       Main.LoadSettings()
                       Assert.Equal("-", Main.lbpublicip.Text)
                   End Sub)
        Finally
            stub.Close()
            ' Restores the unreachable URL that Ui sets up, so later tests never reach a closed or
            ' reused port.
            Ui.Run(Sub() DNSwift.My.MySettings.Default("PublicIPUrl") = "http://127.0.0.1:1/")
        End Try
    End Sub

    <Fact>
    Public Sub TheWidgetPingsTheFirstDnsAndTheLogoBringsTheMainWindowBack()
        Ui.Run(Sub()
                   Main.txtpri.Text = "127.0.0.1"
                   Main.txtsecond.Text = ""
                   Main.btnwidget.PerformClick()
                   Dim widget As frmWidget = DNSwift.My.MyProject.Forms.frmWidget
                   Assert.False(Main.Visible)
                   Assert.Equal("127.0.0.1", widget.Label4.Text)
                   ' The ping finishes asynchronously, so messages are pumped for up to 10
                   ' seconds; the current text is the failure message.
                   Assert.True(Ui.WaitFor(Function() widget.Label7.Text.StartsWith("OK ["), 10), widget.Label7.Text)
                   Assert.Matches("^OK \[\d\d:\d\d:\d\d\] Reply from 127\.0\.0\.1 ", widget.Label7.Text)

                   Ui.Click(widget.PictureBox2)
                   Assert.True(widget.TopMost)
                   Ui.Click(widget.PictureBox2)
                   Assert.False(widget.TopMost)

                   ' The logo closes and disposes the widget and shows the main window again.
                   Ui.Click(widget.PictureBox1)
                   Assert.True(widget.IsDisposed)
                   Assert.True(Main.Visible)

                   Main.txtpri.Text = ""
                   Main.btnwidget.PerformClick()
                   ' Re-read the default instance, because the old widget is disposed and this
                   ' gives the newly built one.
                   widget = DNSwift.My.MyProject.Forms.frmWidget
                   ' With both DNS boxes empty there is nothing to ping, and all three labels stay
                   ' "-".
                   Assert.Equal({"-", "-", "-"}, {widget.Label4.Text, widget.Label3.Text, widget.Label7.Text})
                   Ui.Click(widget.PictureBox1)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheStartupCheckBoxWritesAndRemovesTheRunValue()
        ' Makes sure the Run key exists, so OpenSubKey below does not return Nothing.
        Registry.CurrentUser.CreateSubKey(RunKey).Close()
        Ui.Run(Sub()
                   Main.chkstartup.Checked = True
                   Assert.Equal(Application.ExecutablePath, Registry.CurrentUser.OpenSubKey(RunKey).GetValue("DNSwift"))
                   Assert.True(AutoStart.IsAutoStartEnabled())
                   Main.chkstartup.Checked = False
                   Assert.Null(Registry.CurrentUser.OpenSubKey(RunKey).GetValue("DNSwift"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheChromeButtonDeletesThePolicyKeyOnlyWhenAnsweredYes()
        ' Seeds a value so the Chrome policy key exists before the button is clicked.
        Registry.CurrentUser.CreateSubKey("SOFTWARE\Policies\Google\Chrome").SetValue("HomepageLocation", "x")
        Try
            Ui.Run(Sub()
                       ' English, so the expected captions below match the English message texts.
                       Main.ComboBox3.SelectedIndex = 0
                       ' Answering clicks "No" in each message box it sees: the confirmation built
                       ' from c001 and c002, then the cancel notice.
                       Dim shown = Ui.Answering("No", AddressOf Main.btnchrome.PerformClick)
                       Assert.Equal({"Chrome Policies|" & lang.c001 & vbNewLine & vbNewLine & lang.c002, "Cancelled|The policy key was left in place."}, shown)
                       ' After "No" even the parent Google key is left, while "Yes" removes the
                       ' whole Google key.
                       Assert.NotNull(Registry.CurrentUser.OpenSubKey("SOFTWARE\Policies\Google"))

                       shown = Ui.Answering("Yes", AddressOf Main.btnchrome.PerformClick)
                       Assert.Equal("Success|The policy key has been removed.", shown.Last())
                       Assert.Null(Registry.CurrentUser.OpenSubKey("SOFTWARE\Policies\Google"))
                   End Sub)
        Finally
            ' False makes the cleanup a no-op when the Yes branch has already deleted the key.
            Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\Policies\Google", False)
        End Try
    End Sub

    <Fact>
    Public Sub AboutIsTitledFromTheMainWindowAndAMissingHelpFileShowsItsError()
        ' The test host's folder, the program's folder here, holds no help file.
        Assert.False(File.Exists(Path.Combine(Application.StartupPath, "help_id.txt")))
        Ui.Run(Sub()
                   Main.ComboBox3.SelectedIndex = 1
                   ' The About dialog takes its caption from the main window's link text. It has
                   ' no msgbox_text field, so its message part is empty.
                   Assert.Equal({"Tentang|"}, Ui.Answering("OK", Sub() Ui.Click(Main.lbabout)))
                   Dim shown = Ui.Answering("OK", Sub() Ui.Click(DNSwift.My.MyProject.Forms.frmAbout.lbhelp))
                   ' Back to English before the last assert, so a failure here does not leave
                   ' Indonesian captions for later tests.
                   Main.ComboBox3.SelectedIndex = 0
                   Assert.Single(shown)
               End Sub)
    End Sub
End Class
