<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWidget
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbreceived = New System.Windows.Forms.Label()
        Me.lbipinfopublic = New System.Windows.Forms.Label()
        Me.lbsend = New System.Windows.Forms.Label()
        Me.lbipinfolocal = New System.Windows.Forms.Label()
        Me.lbpublicip = New System.Windows.Forms.Label()
        Me.lblocalip = New System.Windows.Forms.Label()
        Me.lbbytesout = New System.Windows.Forms.Label()
        Me.lbbytesin = New System.Windows.Forms.Label()
        Me.lbonline = New System.Windows.Forms.Label()
        Me.lbdns = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbreceived
        '
        Me.lbreceived.BackColor = System.Drawing.SystemColors.MenuBar
        Me.lbreceived.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbreceived.Enabled = False
        Me.lbreceived.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbreceived.Location = New System.Drawing.Point(12, 69)
        Me.lbreceived.Name = "lbreceived"
        Me.lbreceived.Size = New System.Drawing.Size(71, 18)
        Me.lbreceived.TabIndex = 20
        Me.lbreceived.Text = "Bytes in"
        Me.lbreceived.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbipinfopublic
        '
        Me.lbipinfopublic.BackColor = System.Drawing.SystemColors.MenuBar
        Me.lbipinfopublic.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbipinfopublic.Enabled = False
        Me.lbipinfopublic.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbipinfopublic.ForeColor = System.Drawing.Color.Black
        Me.lbipinfopublic.Location = New System.Drawing.Point(12, 51)
        Me.lbipinfopublic.Name = "lbipinfopublic"
        Me.lbipinfopublic.Size = New System.Drawing.Size(71, 18)
        Me.lbipinfopublic.TabIndex = 27
        Me.lbipinfopublic.Text = "Public IP"
        Me.lbipinfopublic.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbsend
        '
        Me.lbsend.BackColor = System.Drawing.SystemColors.MenuBar
        Me.lbsend.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbsend.Enabled = False
        Me.lbsend.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbsend.Location = New System.Drawing.Point(171, 69)
        Me.lbsend.Name = "lbsend"
        Me.lbsend.Size = New System.Drawing.Size(71, 18)
        Me.lbsend.TabIndex = 26
        Me.lbsend.Text = "Bytes out"
        Me.lbsend.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbipinfolocal
        '
        Me.lbipinfolocal.BackColor = System.Drawing.SystemColors.MenuBar
        Me.lbipinfolocal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbipinfolocal.Enabled = False
        Me.lbipinfolocal.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbipinfolocal.ForeColor = System.Drawing.Color.Black
        Me.lbipinfolocal.Location = New System.Drawing.Point(12, 33)
        Me.lbipinfolocal.Name = "lbipinfolocal"
        Me.lbipinfolocal.Size = New System.Drawing.Size(71, 18)
        Me.lbipinfolocal.TabIndex = 25
        Me.lbipinfolocal.Text = "Local IP"
        Me.lbipinfolocal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbpublicip
        '
        Me.lbpublicip.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbpublicip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbpublicip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbpublicip.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbpublicip.ForeColor = System.Drawing.Color.Black
        Me.lbpublicip.Location = New System.Drawing.Point(83, 51)
        Me.lbpublicip.Name = "lbpublicip"
        Me.lbpublicip.Size = New System.Drawing.Size(88, 18)
        Me.lbpublicip.TabIndex = 24
        Me.lbpublicip.Text = "0"
        Me.lbpublicip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblocalip
        '
        Me.lblocalip.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblocalip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblocalip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblocalip.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblocalip.ForeColor = System.Drawing.Color.Black
        Me.lblocalip.Location = New System.Drawing.Point(83, 33)
        Me.lblocalip.Name = "lblocalip"
        Me.lblocalip.Size = New System.Drawing.Size(88, 18)
        Me.lblocalip.TabIndex = 23
        Me.lblocalip.Text = "0"
        Me.lblocalip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbbytesout
        '
        Me.lbbytesout.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbbytesout.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbbytesout.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbbytesout.ForeColor = System.Drawing.Color.Red
        Me.lbbytesout.Location = New System.Drawing.Point(242, 69)
        Me.lbbytesout.Name = "lbbytesout"
        Me.lbbytesout.Size = New System.Drawing.Size(88, 18)
        Me.lbbytesout.TabIndex = 22
        Me.lbbytesout.Text = "0"
        Me.lbbytesout.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbbytesin
        '
        Me.lbbytesin.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbbytesin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbbytesin.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbbytesin.ForeColor = System.Drawing.Color.Blue
        Me.lbbytesin.Location = New System.Drawing.Point(83, 69)
        Me.lbbytesin.Name = "lbbytesin"
        Me.lbbytesin.Size = New System.Drawing.Size(88, 18)
        Me.lbbytesin.TabIndex = 21
        Me.lbbytesin.Text = "0"
        Me.lbbytesin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbonline
        '
        Me.lbonline.BackColor = System.Drawing.SystemColors.MenuBar
        Me.lbonline.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbonline.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbonline.ForeColor = System.Drawing.Color.Black
        Me.lbonline.Location = New System.Drawing.Point(12, 4)
        Me.lbonline.Name = "lbonline"
        Me.lbonline.Size = New System.Drawing.Size(159, 29)
        Me.lbonline.TabIndex = 29
        Me.lbonline.Text = "..."
        Me.lbonline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbdns
        '
        Me.lbdns.BackColor = System.Drawing.SystemColors.HighlightText
        Me.lbdns.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbdns.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbdns.ForeColor = System.Drawing.Color.Black
        Me.lbdns.Location = New System.Drawing.Point(171, 4)
        Me.lbdns.Name = "lbdns"
        Me.lbdns.Size = New System.Drawing.Size(159, 29)
        Me.lbdns.TabIndex = 30
        Me.lbdns.Text = "..."
        Me.lbdns.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(174, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 15)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Always on Top"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.icons8_switch_off_24
        Me.PictureBox2.Location = New System.Drawing.Point(306, 119)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 31
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.DNSwift
        Me.PictureBox1.Location = New System.Drawing.Point(12, 109)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(46, 39)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 33
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Enabled = False
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(171, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 18)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "DNS#2"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Enabled = False
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(171, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 18)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "DNS#1"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(242, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 18)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "0"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(242, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 18)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "0"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(12, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(319, 21)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "-"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmWidget
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(343, 152)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbbytesout)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lbdns)
        Me.Controls.Add(Me.lbonline)
        Me.Controls.Add(Me.lbreceived)
        Me.Controls.Add(Me.lbipinfopublic)
        Me.Controls.Add(Me.lbsend)
        Me.Controls.Add(Me.lbipinfolocal)
        Me.Controls.Add(Me.lbpublicip)
        Me.Controls.Add(Me.lblocalip)
        Me.Controls.Add(Me.lbbytesin)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmWidget"
        Me.Opacity = 0.98R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbreceived As System.Windows.Forms.Label
    Friend WithEvents lbipinfopublic As System.Windows.Forms.Label
    Friend WithEvents lbsend As System.Windows.Forms.Label
    Friend WithEvents lbipinfolocal As System.Windows.Forms.Label
    Friend WithEvents lbpublicip As System.Windows.Forms.Label
    Friend WithEvents lblocalip As System.Windows.Forms.Label
    Friend WithEvents lbbytesout As System.Windows.Forms.Label
    Friend WithEvents lbbytesin As System.Windows.Forms.Label
    Friend WithEvents lbonline As System.Windows.Forms.Label
    Friend WithEvents lbdns As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
