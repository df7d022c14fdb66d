<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyBigClock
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMyBigClock))
        Me.lbl_ClockTime = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pic_Peldevan = New System.Windows.Forms.PictureBox()
        Me.pic_QRCode = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlarmStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlarmTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbl_Title = New System.Windows.Forms.Label()
        Me.btn_StopAlarm = New System.Windows.Forms.Button()
        CType(Me.pic_Peldevan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_QRCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_ClockTime
        '
        Me.lbl_ClockTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_ClockTime.AutoSize = True
        Me.lbl_ClockTime.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ClockTime.Location = New System.Drawing.Point(14, 126)
        Me.lbl_ClockTime.Name = "lbl_ClockTime"
        Me.lbl_ClockTime.Size = New System.Drawing.Size(60, 13)
        Me.lbl_ClockTime.TabIndex = 0
        Me.lbl_ClockTime.Text = "Clock Time"
        Me.lbl_ClockTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'pic_Peldevan
        '
        Me.pic_Peldevan.Image = CType(resources.GetObject("pic_Peldevan.Image"), System.Drawing.Image)
        Me.pic_Peldevan.Location = New System.Drawing.Point(12, 27)
        Me.pic_Peldevan.Name = "pic_Peldevan"
        Me.pic_Peldevan.Size = New System.Drawing.Size(96, 96)
        Me.pic_Peldevan.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic_Peldevan.TabIndex = 2
        Me.pic_Peldevan.TabStop = False
        '
        'pic_QRCode
        '
        Me.pic_QRCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pic_QRCode.Image = CType(resources.GetObject("pic_QRCode.Image"), System.Drawing.Image)
        Me.pic_QRCode.Location = New System.Drawing.Point(360, 27)
        Me.pic_QRCode.Name = "pic_QRCode"
        Me.pic_QRCode.Size = New System.Drawing.Size(62, 62)
        Me.pic_QRCode.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic_QRCode.TabIndex = 3
        Me.pic_QRCode.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(434, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlarmStatusToolStripMenuItem, Me.AlarmTimeToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'AlarmStatusToolStripMenuItem
        '
        Me.AlarmStatusToolStripMenuItem.Name = "AlarmStatusToolStripMenuItem"
        Me.AlarmStatusToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.AlarmStatusToolStripMenuItem.Text = "Alarm is OFF"
        '
        'AlarmTimeToolStripMenuItem
        '
        Me.AlarmTimeToolStripMenuItem.Name = "AlarmTimeToolStripMenuItem"
        Me.AlarmTimeToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.AlarmTimeToolStripMenuItem.Text = "00:00 AM"
        '
        'lbl_Title
        '
        Me.lbl_Title.AutoSize = True
        Me.lbl_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Title.Location = New System.Drawing.Point(114, 36)
        Me.lbl_Title.Name = "lbl_Title"
        Me.lbl_Title.Size = New System.Drawing.Size(236, 42)
        Me.lbl_Title.TabIndex = 5
        Me.lbl_Title.Text = "My Big Clock"
        '
        'btn_StopAlarm
        '
        Me.btn_StopAlarm.Location = New System.Drawing.Point(121, 81)
        Me.btn_StopAlarm.Name = "btn_StopAlarm"
        Me.btn_StopAlarm.Size = New System.Drawing.Size(229, 42)
        Me.btn_StopAlarm.TabIndex = 6
        Me.btn_StopAlarm.Text = "STOP ALARM"
        Me.btn_StopAlarm.UseVisualStyleBackColor = True
        Me.btn_StopAlarm.Visible = False
        '
        'frmMyBigClock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkKhaki
        Me.ClientSize = New System.Drawing.Size(434, 212)
        Me.Controls.Add(Me.btn_StopAlarm)
        Me.Controls.Add(Me.lbl_Title)
        Me.Controls.Add(Me.pic_QRCode)
        Me.Controls.Add(Me.pic_Peldevan)
        Me.Controls.Add(Me.lbl_ClockTime)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(450, 250)
        Me.Name = "frmMyBigClock"
        Me.Text = "My Big Clock"
        CType(Me.pic_Peldevan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_QRCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_ClockTime As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pic_Peldevan As System.Windows.Forms.PictureBox
    Friend WithEvents pic_QRCode As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_Title As System.Windows.Forms.Label
    Friend WithEvents AlarmStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlarmTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_StopAlarm As System.Windows.Forms.Button

End Class
