<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Backuprestore
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.components = New System.ComponentModel.Container()
        Me.FormCaption1 = New UIComponents.FormCaption()
        Me.FormRegionExtenderProvider1 = New UIComponents.FormRegionExtenderProvider(Me.components)
        Me.GradientPanel1 = New UIComponents.GradientPanel()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.btn_Backup = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_name = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_brows = New System.Windows.Forms.Button()
        Me.txt_path = New System.Windows.Forms.TextBox()
        Me.lvw_Backup = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.lbl_main = New WebControl.WebLabel3D()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.GradientPanel1.SuspendLayout
        Me.SuspendLayout
        '
        'FormCaption1
        '
        Me.FormCaption1.BackColor = System.Drawing.SystemColors.Control
        Me.FormCaption1.ControlBox = false
        Me.FormCaption1.Location = New System.Drawing.Point(0, -6)
        Me.FormCaption1.MaximizeBox = false
        Me.FormCaption1.MinimizeBox = false
        Me.FormCaption1.Name = "FormCaption1"
        Me.FormCaption1.Size = New System.Drawing.Size(608, 47)
        Me.FormCaption1.TabIndex = 0
        '
        'FormRegionExtenderProvider1
        '
        Me.FormRegionExtenderProvider1.Form = Me
        Me.FormRegionExtenderProvider1.ShowFormAsRegion = true
        '
        'GradientPanel1
        '
        Me.GradientPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanel1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel1.Controls.Add(Me.Btn_Close)
        Me.GradientPanel1.Controls.Add(Me.btn_Backup)
        Me.GradientPanel1.Controls.Add(Me.Label2)
        Me.GradientPanel1.Controls.Add(Me.txt_name)
        Me.GradientPanel1.Controls.Add(Me.Label1)
        Me.GradientPanel1.Controls.Add(Me.btn_brows)
        Me.GradientPanel1.Controls.Add(Me.txt_path)
        Me.GradientPanel1.Controls.Add(Me.lvw_Backup)
        Me.GradientPanel1.Controls.Add(Me.lbl_main)
        Me.GradientPanel1.CornerType = UIComponents.CornerType.Rectangular
        Me.GradientPanel1.Gradient.End = System.Drawing.Color.White
        Me.GradientPanel1.Gradient.Start = System.Drawing.Color.Silver
        Me.GradientPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.GradientPanel1.Location = New System.Drawing.Point(1, 41)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(605, 418)
        Me.GradientPanel1.TabIndex = 1
        '
        'Btn_Close
        '
        Me.Btn_Close.Font = New System.Drawing.Font("B Yekan", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Btn_Close.Image = My.Resources.Resources.close
        Me.Btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Close.Location = New System.Drawing.Point(110, 386)
        Me.Btn_Close.Name = "btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(94, 23)
        Me.Btn_Close.TabIndex = 14
        Me.Btn_Close.Text = "خروج"
        Me.Btn_Close.UseVisualStyleBackColor = true
        '
        'btn_Backup
        '
        Me.btn_Backup.Font = New System.Drawing.Font("B Yekan", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.btn_Backup.Image = My.Resources.Resources.Database
        Me.btn_Backup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Backup.Location = New System.Drawing.Point(10, 386)
        Me.btn_Backup.Name = "btn_Backup"
        Me.btn_Backup.Size = New System.Drawing.Size(94, 23)
        Me.btn_Backup.TabIndex = 13
        Me.btn_Backup.Text = "بک آپ"
        Me.btn_Backup.UseVisualStyleBackColor = true
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("B Yekan", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Label2.Location = New System.Drawing.Point(549, 344)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 15)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "عنوان :"
        Me.Label2.Visible = false
        '
        'txt_name
        '
        Me.txt_name.Font = New System.Drawing.Font("B Yekan", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.txt_name.Location = New System.Drawing.Point(110, 338)
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(434, 23)
        Me.txt_name.TabIndex = 11
        Me.txt_name.Visible = false
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("B Yekan", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.Label1.Location = New System.Drawing.Point(549, 302)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 15)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "مسیر :"
        Me.Label1.Visible = false
        '
        'btn_brows
        '
        Me.btn_brows.Font = New System.Drawing.Font("B Yekan", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.btn_brows.Image = My.Resources.Resources.Import
        Me.btn_brows.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_brows.Location = New System.Drawing.Point(0, 0)
        Me.btn_brows.Name = "btn_brows"
        Me.btn_brows.Size = New System.Drawing.Size(30, 23)
        Me.btn_brows.TabIndex = 9
        Me.btn_brows.Text = "..."
        Me.btn_brows.UseVisualStyleBackColor = true
        Me.btn_brows.Visible = false
        '
        'txt_path
        '
        Me.txt_path.Font = New System.Drawing.Font("B Yekan", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.txt_path.Location = New System.Drawing.Point(34, 0)
        Me.txt_path.Name = "txt_path"
        Me.txt_path.Size = New System.Drawing.Size(76, 23)
        Me.txt_path.TabIndex = 8
        Me.txt_path.Visible = false
        '
        'lvw_Backup
        '
        Me.lvw_Backup.CheckBoxes = true
        Me.lvw_Backup.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvw_Backup.GridLines = true
        Me.lvw_Backup.Location = New System.Drawing.Point(32, 78)
        Me.lvw_Backup.Name = "lvw_Backup"
        Me.lvw_Backup.Size = New System.Drawing.Size(540, 294)
        Me.lvw_Backup.TabIndex = 5
        Me.lvw_Backup.UseCompatibleStateImageBehavior = false
        Me.lvw_Backup.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "کد شرکت"
        Me.ColumnHeader1.Width = 70
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "شرح شرکت"
        Me.ColumnHeader2.Width = 456
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "مسیر پایگاه"
        Me.ColumnHeader3.Width = 100
        '
        'lbl_main
        '
        Me.lbl_main.Depth_3D = 8
        Me.lbl_main.Fill3D = true
        Me.lbl_main.Font = New System.Drawing.Font("B Yagut", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178,Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.ForestGreen
        Me.lbl_main.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.lbl_main.Label3DColor = System.Drawing.Color.DimGray
        Me.lbl_main.LabelBackColor = System.Drawing.SystemColors.Control
        Me.lbl_main.LabelForeColor1 = System.Drawing.Color.White
        Me.lbl_main.LabelForeColor2 = System.Drawing.Color.Black
        Me.lbl_main.Location = New System.Drawing.Point(219, 12)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Shadow_Alignment = WebControl.WebLabel3D.ShadowAlign.BottomRight
        Me.lbl_main.Size = New System.Drawing.Size(179, 22)
        Me.lbl_main.TabIndex = 3
        Me.lbl_main.Text = "بازیابی / پشتیبان گیری"
        '
        'frm_Backuprestore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(608, 459)
        Me.Controls.Add(Me.GradientPanel1)
        Me.Controls.Add(Me.FormCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = true
        Me.Name = "frm_Backuprestore"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "بازیابی / پشتیبان گیری"
        Me.GradientPanel1.ResumeLayout(false)
        Me.GradientPanel1.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents FormCaption1 As UIComponents.FormCaption
    Friend WithEvents FormRegionExtenderProvider1 As UIComponents.FormRegionExtenderProvider
    Friend WithEvents GradientPanel1 As UIComponents.GradientPanel
    Friend WithEvents lbl_main As WebControl.WebLabel3D
    Friend WithEvents lvw_Backup As System.Windows.Forms.ListView
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_brows As System.Windows.Forms.Button
    Friend WithEvents txt_path As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_name As System.Windows.Forms.TextBox
    Friend WithEvents btn_Backup As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
End Class
