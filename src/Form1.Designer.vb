<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.lbprimary = New System.Windows.Forms.Label()
        Me.txtpri = New System.Windows.Forms.TextBox()
        Me.lbsecondary = New System.Windows.Forms.Label()
        Me.txtsecond = New System.Windows.Forms.TextBox()
        Me.lbiplocal = New System.Windows.Forms.Label()
        Me.lblocalip = New System.Windows.Forms.Label()
        Me.lbippublic = New System.Windows.Forms.Label()
        Me.lbpublicip = New System.Windows.Forms.Label()
        Me.lblanguage = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.chkstartup = New System.Windows.Forms.CheckBox()
        Me.btnchrome = New System.Windows.Forms.Button()
        Me.btnwidget = New System.Windows.Forms.Button()
        Me.lbabout = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'lbprimary
        '
        Me.lbprimary.AutoSize = True
        Me.lbprimary.Location = New System.Drawing.Point(12, 15)
        Me.lbprimary.Name = "lbprimary"
        Me.lbprimary.Size = New System.Drawing.Size(100, 15)
        Me.lbprimary.TabIndex = 0
        Me.lbprimary.Text = "Primary DNS"
        '
        'txtpri
        '
        Me.txtpri.Location = New System.Drawing.Point(120, 12)
        Me.txtpri.Name = "txtpri"
        Me.txtpri.Size = New System.Drawing.Size(180, 23)
        Me.txtpri.TabIndex = 1
        '
        'lbsecondary
        '
        Me.lbsecondary.AutoSize = True
        Me.lbsecondary.Location = New System.Drawing.Point(12, 44)
        Me.lbsecondary.Name = "lbsecondary"
        Me.lbsecondary.Size = New System.Drawing.Size(100, 15)
        Me.lbsecondary.TabIndex = 2
        Me.lbsecondary.Text = "Secondary DNS"
        '
        'txtsecond
        '
        Me.txtsecond.Location = New System.Drawing.Point(120, 41)
        Me.txtsecond.Name = "txtsecond"
        Me.txtsecond.Size = New System.Drawing.Size(180, 23)
        Me.txtsecond.TabIndex = 3
        '
        'lbiplocal
        '
        Me.lbiplocal.AutoSize = True
        Me.lbiplocal.Location = New System.Drawing.Point(12, 73)
        Me.lbiplocal.Name = "lbiplocal"
        Me.lbiplocal.Size = New System.Drawing.Size(100, 15)
        Me.lbiplocal.TabIndex = 4
        Me.lbiplocal.Text = "Local IP"
        '
        'lblocalip
        '
        Me.lblocalip.AutoSize = True
        Me.lblocalip.Location = New System.Drawing.Point(120, 73)
        Me.lblocalip.Name = "lblocalip"
        Me.lblocalip.Size = New System.Drawing.Size(180, 15)
        Me.lblocalip.TabIndex = 5
        Me.lblocalip.Text = "0"
        '
        'lbippublic
        '
        Me.lbippublic.AutoSize = True
        Me.lbippublic.Location = New System.Drawing.Point(12, 96)
        Me.lbippublic.Name = "lbippublic"
        Me.lbippublic.Size = New System.Drawing.Size(100, 15)
        Me.lbippublic.TabIndex = 6
        Me.lbippublic.Text = "Public IP"
        '
        'lbpublicip
        '
        Me.lbpublicip.AutoSize = True
        Me.lbpublicip.Location = New System.Drawing.Point(120, 96)
        Me.lbpublicip.Name = "lbpublicip"
        Me.lbpublicip.Size = New System.Drawing.Size(180, 15)
        Me.lbpublicip.TabIndex = 7
        Me.lbpublicip.Text = "0"
        '
        'lblanguage
        '
        Me.lblanguage.AutoSize = True
        Me.lblanguage.Location = New System.Drawing.Point(12, 124)
        Me.lblanguage.Name = "lblanguage"
        Me.lblanguage.Size = New System.Drawing.Size(100, 15)
        Me.lblanguage.TabIndex = 8
        Me.lblanguage.Text = "Language"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"English", "Bahasa Indonesia", "中文", "ไทย", "Tiếng Việt"})
        Me.ComboBox3.Location = New System.Drawing.Point(120, 121)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(180, 23)
        Me.ComboBox3.TabIndex = 9
        '
        'chkstartup
        '
        Me.chkstartup.Location = New System.Drawing.Point(12, 152)
        Me.chkstartup.Name = "chkstartup"
        Me.chkstartup.Size = New System.Drawing.Size(288, 19)
        Me.chkstartup.TabIndex = 10
        Me.chkstartup.Text = "Start with Windows"
        Me.chkstartup.UseVisualStyleBackColor = True
        '
        'btnchrome
        '
        Me.btnchrome.Location = New System.Drawing.Point(12, 180)
        Me.btnchrome.Name = "btnchrome"
        Me.btnchrome.Size = New System.Drawing.Size(160, 25)
        Me.btnchrome.TabIndex = 11
        Me.btnchrome.Text = "Remove Chrome Policies"
        Me.btnchrome.UseVisualStyleBackColor = True
        '
        'btnwidget
        '
        Me.btnwidget.Location = New System.Drawing.Point(180, 180)
        Me.btnwidget.Name = "btnwidget"
        Me.btnwidget.Size = New System.Drawing.Size(120, 25)
        Me.btnwidget.TabIndex = 12
        Me.btnwidget.Text = "Open Widget"
        Me.btnwidget.UseVisualStyleBackColor = True
        '
        'lbabout
        '
        Me.lbabout.AutoSize = True
        Me.lbabout.Location = New System.Drawing.Point(12, 215)
        Me.lbabout.Name = "lbabout"
        Me.lbabout.Size = New System.Drawing.Size(100, 15)
        Me.lbabout.TabIndex = 13
        Me.lbabout.TabStop = True
        Me.lbabout.Text = "About"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(312, 240)
        Me.Controls.Add(Me.lbabout)
        Me.Controls.Add(Me.btnwidget)
        Me.Controls.Add(Me.btnchrome)
        Me.Controls.Add(Me.chkstartup)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.lblanguage)
        Me.Controls.Add(Me.lbpublicip)
        Me.Controls.Add(Me.lbippublic)
        Me.Controls.Add(Me.lblocalip)
        Me.Controls.Add(Me.lbiplocal)
        Me.Controls.Add(Me.txtsecond)
        Me.Controls.Add(Me.lbsecondary)
        Me.Controls.Add(Me.txtpri)
        Me.Controls.Add(Me.lbprimary)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DNSwift"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbprimary As System.Windows.Forms.Label
    Friend WithEvents txtpri As System.Windows.Forms.TextBox
    Friend WithEvents lbsecondary As System.Windows.Forms.Label
    Friend WithEvents txtsecond As System.Windows.Forms.TextBox
    Friend WithEvents lbiplocal As System.Windows.Forms.Label
    Friend WithEvents lblocalip As System.Windows.Forms.Label
    Friend WithEvents lbippublic As System.Windows.Forms.Label
    Friend WithEvents lbpublicip As System.Windows.Forms.Label
    Friend WithEvents lblanguage As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents chkstartup As System.Windows.Forms.CheckBox
    Friend WithEvents btnchrome As System.Windows.Forms.Button
    Friend WithEvents btnwidget As System.Windows.Forms.Button
    Friend WithEvents lbabout As System.Windows.Forms.LinkLabel
End Class
