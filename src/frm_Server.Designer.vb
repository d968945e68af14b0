<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Server
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Server))
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.btn_getsystem = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btn_ApplySetting = New System.Windows.Forms.Button()
        Me.txt_systemname = New WebControl.WebTextBox()
        Me.lvwsystem = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btn_close = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GradientPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel1.Controls.Add(Me.btn_getsystem)
        Me.GradientPanel1.Controls.Add(Me.PictureBox1)
        Me.GradientPanel1.Controls.Add(Me.btn_ApplySetting)
        Me.GradientPanel1.Controls.Add(Me.txt_systemname)
        Me.GradientPanel1.Controls.Add(Me.lvwsystem)
        Me.GradientPanel1.Controls.Add(Me.btn_close)
        Me.GradientPanel1.Controls.Add(Me.Button2)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.None
        Me.GradientPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(568, 231)
        Me.GradientPanel1.TabIndex = 120
        '
        'btn_getsystem
        '
        Me.btn_getsystem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_getsystem.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btn_getsystem.Image = Global.COSTSRV.My.Resources.Resources.comp
        Me.btn_getsystem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_getsystem.Location = New System.Drawing.Point(22, 191)
        Me.btn_getsystem.Name = "btn_getsystem"
        Me.btn_getsystem.Size = New System.Drawing.Size(137, 32)
        Me.btn_getsystem.TabIndex = 138
        Me.btn_getsystem.Text = "&System"
        Me.btn_getsystem.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = Global.COSTSRV.My.Resources.Resources.clientsetting
        Me.PictureBox1.Location = New System.Drawing.Point(130, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(437, 39)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 137
        Me.PictureBox1.TabStop = False
        '
        'btn_ApplySetting
        '
        Me.btn_ApplySetting.Image = Global.COSTSRV.My.Resources.Resources._Select
        Me.btn_ApplySetting.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ApplySetting.Location = New System.Drawing.Point(383, 156)
        Me.btn_ApplySetting.Name = "btn_ApplySetting"
        Me.btn_ApplySetting.Size = New System.Drawing.Size(115, 31)
        Me.btn_ApplySetting.TabIndex = 136
        Me.btn_ApplySetting.Text = "&Apply"
        Me.btn_ApplySetting.UseVisualStyleBackColor = True
        '
        'txt_systemname
        '
        Me.txt_systemname.AutoFormat = WebControl.WebTextBox.AUTOFORMAT_SETTINGS.NONE
        Me.txt_systemname.BackColor = System.Drawing.Color.White
        Me.txt_systemname.Backcolor1 = System.Drawing.Color.White
        Me.txt_systemname.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt_systemname.ConnectToListView = False
        Me.txt_systemname.CustomInputTypeString = Nothing
        Me.txt_systemname.EnterColor = System.Drawing.Color.White
        Me.txt_systemname.EnterFocusColor = System.Drawing.Color.Lavender
        Me.txt_systemname.EnterForeColor = System.Drawing.Color.Black
        Me.txt_systemname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_systemname.ForeColor = System.Drawing.Color.Black
        Me.txt_systemname.HelpString = ""
        Me.txt_systemname.InputType = WebControl.WebTextBox.INPUTTYPES_SETTINGS.ALL
        Me.txt_systemname.IsValidated = False
        Me.txt_systemname.LeaveColor = System.Drawing.Color.White
        Me.txt_systemname.LeaveFocusColor = System.Drawing.Color.White
        Me.txt_systemname.LeaveForeColor = System.Drawing.Color.Black
        Me.txt_systemname.ListView = Nothing
        Me.txt_systemname.Location = New System.Drawing.Point(130, 47)
        Me.txt_systemname.MandatoryColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txt_systemname.MandatoryField = False
        Me.txt_systemname.Max = CType(0, Long)
        Me.txt_systemname.MaxLength = 0
        Me.txt_systemname.Min = CType(0, Long)
        Me.txt_systemname.Name = "txt_systemname"
        Me.txt_systemname.OnEnterBackMoveFocus = True
        Me.txt_systemname.OnLeftRightMoveFocus = True
        Me.txt_systemname.Precision = WebControl.WebTextBox.PRECISION_SETTINGS.NONE
        Me.txt_systemname.RegularExpression = Nothing
        Me.txt_systemname.RegularExpressionErrorMessage = Nothing
        Me.txt_systemname.SearchColumnIndex = 0
        Me.txt_systemname.ShowHelp = True
        Me.txt_systemname.ShowMessage = True
        Me.txt_systemname.Size = New System.Drawing.Size(368, 29)
        Me.txt_systemname.TabIndex = 135
        '
        'lvwsystem
        '
        Me.lvwsystem.CheckBoxes = True
        Me.lvwsystem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4})
        Me.lvwsystem.FullRowSelect = True
        Me.lvwsystem.HideSelection = False
        Me.lvwsystem.Location = New System.Drawing.Point(130, 80)
        Me.lvwsystem.Name = "lvwsystem"
        Me.lvwsystem.Size = New System.Drawing.Size(368, 70)
        Me.lvwsystem.TabIndex = 134
        Me.lvwsystem.UseCompatibleStateImageBehavior = False
        Me.lvwsystem.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "System"
        Me.ColumnHeader4.Width = 350
        '
        'btn_close
        '
        Me.btn_close.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_close.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btn_close.Image = Global.COSTSRV.My.Resources.Resources.close
        Me.btn_close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_close.Location = New System.Drawing.Point(22, 154)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(137, 32)
        Me.btn_close.TabIndex = 133
        Me.btn_close.Text = "&Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Button2.Image = Global.COSTSRV.My.Resources.Resources.Arrow
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(22, 117)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(137, 32)
        Me.Button2.TabIndex = 132
        Me.Button2.Text = "&Server > "
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(16, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 128
        Me.Label1.Text = "Cost Server"
        '
        'frm_Server
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(568, 231)
        Me.Controls.Add(Me.GradientPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Server"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System Configuration"
        Me.TopMost = True
        Me.GradientPanel1.ResumeLayout(False)
        Me.GradientPanel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lvwsystem As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txt_systemname As WebControl.WebTextBox
    Friend WithEvents btn_ApplySetting As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_getsystem As System.Windows.Forms.Button
End Class
