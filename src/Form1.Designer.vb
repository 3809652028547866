<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.tbx_image = New System.Windows.Forms.TextBox()
        Me.cbn_image = New System.Windows.Forms.Button()
        Me.pbx_VR = New System.Windows.Forms.PictureBox()
        Me.pbx_fore = New System.Windows.Forms.PictureBox()
        Me.pbx_right = New System.Windows.Forms.PictureBox()
        Me.pbx_rear = New System.Windows.Forms.PictureBox()
        Me.pbx_left = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.NUD_incl = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbx_LatDD = New System.Windows.Forms.TextBox()
        Me.tbx_LonDD = New System.Windows.Forms.TextBox()
        Me.tbx_DateTime = New System.Windows.Forms.TextBox()
        Me.tbx_LonDMS = New System.Windows.Forms.TextBox()
        Me.tbx_LatDMS = New System.Windows.Forms.TextBox()
        Me.cbn_clip = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpg_fore = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pbx_fore_soil = New System.Windows.Forms.PictureBox()
        Me.pbx_fore_veg = New System.Windows.Forms.PictureBox()
        Me.tpg_right = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pbx_right_soil = New System.Windows.Forms.PictureBox()
        Me.pbx_right_veg = New System.Windows.Forms.PictureBox()
        Me.tpg_rear = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pbx_rear_soil = New System.Windows.Forms.PictureBox()
        Me.pbx_rear_veg = New System.Windows.Forms.PictureBox()
        Me.tpg_left = New System.Windows.Forms.TabPage()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.pbx_left_soil = New System.Windows.Forms.PictureBox()
        Me.pbx_left_veg = New System.Windows.Forms.PictureBox()
        Me.NUD_highVeg = New System.Windows.Forms.NumericUpDown()
        Me.NUD_lowVeg = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_H = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NUD_highV = New System.Windows.Forms.NumericUpDown()
        Me.NUD_lowV = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_soilV = New System.Windows.Forms.Label()
        Me.lbl_soil = New System.Windows.Forms.Label()
        Me.chk_keep = New System.Windows.Forms.CheckBox()
        Me.cbn_execute = New System.Windows.Forms.Button()
        CType(Me.pbx_VR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_fore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_right, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_rear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_left, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_incl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tpg_fore.SuspendLayout()
        CType(Me.pbx_fore_soil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_fore_veg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpg_right.SuspendLayout()
        CType(Me.pbx_right_soil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_right_veg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpg_rear.SuspendLayout()
        CType(Me.pbx_rear_soil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_rear_veg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpg_left.SuspendLayout()
        CType(Me.pbx_left_soil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_left_veg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_highVeg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_lowVeg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_highV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_lowV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbx_image
        '
        Me.tbx_image.Location = New System.Drawing.Point(100, 16)
        Me.tbx_image.Name = "tbx_image"
        Me.tbx_image.Size = New System.Drawing.Size(300, 19)
        Me.tbx_image.TabIndex = 4
        '
        'cbn_image
        '
        Me.cbn_image.Location = New System.Drawing.Point(20, 14)
        Me.cbn_image.Name = "cbn_image"
        Me.cbn_image.Size = New System.Drawing.Size(75, 23)
        Me.cbn_image.TabIndex = 3
        Me.cbn_image.Text = "画像"
        Me.cbn_image.UseVisualStyleBackColor = True
        '
        'pbx_VR
        '
        Me.pbx_VR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_VR.Location = New System.Drawing.Point(20, 46)
        Me.pbx_VR.Name = "pbx_VR"
        Me.pbx_VR.Size = New System.Drawing.Size(500, 250)
        Me.pbx_VR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_VR.TabIndex = 5
        Me.pbx_VR.TabStop = False
        '
        'pbx_fore
        '
        Me.pbx_fore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_fore.Location = New System.Drawing.Point(10, 30)
        Me.pbx_fore.Name = "pbx_fore"
        Me.pbx_fore.Size = New System.Drawing.Size(250, 250)
        Me.pbx_fore.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_fore.TabIndex = 6
        Me.pbx_fore.TabStop = False
        '
        'pbx_right
        '
        Me.pbx_right.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_right.Location = New System.Drawing.Point(10, 30)
        Me.pbx_right.Name = "pbx_right"
        Me.pbx_right.Size = New System.Drawing.Size(250, 250)
        Me.pbx_right.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_right.TabIndex = 8
        Me.pbx_right.TabStop = False
        '
        'pbx_rear
        '
        Me.pbx_rear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_rear.Location = New System.Drawing.Point(10, 30)
        Me.pbx_rear.Name = "pbx_rear"
        Me.pbx_rear.Size = New System.Drawing.Size(250, 250)
        Me.pbx_rear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_rear.TabIndex = 9
        Me.pbx_rear.TabStop = False
        '
        'pbx_left
        '
        Me.pbx_left.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_left.Location = New System.Drawing.Point(10, 30)
        Me.pbx_left.Name = "pbx_left"
        Me.pbx_left.Size = New System.Drawing.Size(250, 250)
        Me.pbx_left.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_left.TabIndex = 10
        Me.pbx_left.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'NUD_incl
        '
        Me.NUD_incl.Location = New System.Drawing.Point(628, 172)
        Me.NUD_incl.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.NUD_incl.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.NUD_incl.Name = "NUD_incl"
        Me.NUD_incl.Size = New System.Drawing.Size(120, 19)
        Me.NUD_incl.TabIndex = 14
        Me.NUD_incl.Value = New Decimal(New Integer() {55, 0, 0, -2147483648})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(540, 173)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "足元の角度"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(540, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "緯度"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(540, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "経度"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(540, 103)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "撮影日時"
        '
        'tbx_LatDD
        '
        Me.tbx_LatDD.Location = New System.Drawing.Point(628, 46)
        Me.tbx_LatDD.Name = "tbx_LatDD"
        Me.tbx_LatDD.Size = New System.Drawing.Size(120, 19)
        Me.tbx_LatDD.TabIndex = 19
        '
        'tbx_LonDD
        '
        Me.tbx_LonDD.Location = New System.Drawing.Point(628, 74)
        Me.tbx_LonDD.Name = "tbx_LonDD"
        Me.tbx_LonDD.Size = New System.Drawing.Size(120, 19)
        Me.tbx_LonDD.TabIndex = 20
        '
        'tbx_DateTime
        '
        Me.tbx_DateTime.Location = New System.Drawing.Point(628, 101)
        Me.tbx_DateTime.Name = "tbx_DateTime"
        Me.tbx_DateTime.Size = New System.Drawing.Size(120, 19)
        Me.tbx_DateTime.TabIndex = 21
        '
        'tbx_LonDMS
        '
        Me.tbx_LonDMS.Location = New System.Drawing.Point(754, 74)
        Me.tbx_LonDMS.Name = "tbx_LonDMS"
        Me.tbx_LonDMS.Size = New System.Drawing.Size(120, 19)
        Me.tbx_LonDMS.TabIndex = 23
        '
        'tbx_LatDMS
        '
        Me.tbx_LatDMS.Location = New System.Drawing.Point(754, 46)
        Me.tbx_LatDMS.Name = "tbx_LatDMS"
        Me.tbx_LatDMS.Size = New System.Drawing.Size(120, 19)
        Me.tbx_LatDMS.TabIndex = 22
        '
        'cbn_clip
        '
        Me.cbn_clip.Location = New System.Drawing.Point(754, 170)
        Me.cbn_clip.Name = "cbn_clip"
        Me.cbn_clip.Size = New System.Drawing.Size(75, 23)
        Me.cbn_clip.TabIndex = 24
        Me.cbn_clip.Text = "画像切出し"
        Me.cbn_clip.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpg_fore)
        Me.TabControl1.Controls.Add(Me.tpg_right)
        Me.TabControl1.Controls.Add(Me.tpg_rear)
        Me.TabControl1.Controls.Add(Me.tpg_left)
        Me.TabControl1.Location = New System.Drawing.Point(20, 315)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(800, 310)
        Me.TabControl1.TabIndex = 25
        '
        'tpg_fore
        '
        Me.tpg_fore.Controls.Add(Me.Label10)
        Me.tpg_fore.Controls.Add(Me.Label9)
        Me.tpg_fore.Controls.Add(Me.Label4)
        Me.tpg_fore.Controls.Add(Me.pbx_fore_soil)
        Me.tpg_fore.Controls.Add(Me.pbx_fore_veg)
        Me.tpg_fore.Controls.Add(Me.pbx_fore)
        Me.tpg_fore.Location = New System.Drawing.Point(4, 22)
        Me.tpg_fore.Name = "tpg_fore"
        Me.tpg_fore.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg_fore.Size = New System.Drawing.Size(792, 284)
        Me.tpg_fore.TabIndex = 0
        Me.tpg_fore.Text = "前"
        Me.tpg_fore.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(112, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 13)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "切り出し"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(637, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 13)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "土壌"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(378, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "植生"
        '
        'pbx_fore_soil
        '
        Me.pbx_fore_soil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_fore_soil.Location = New System.Drawing.Point(530, 30)
        Me.pbx_fore_soil.Name = "pbx_fore_soil"
        Me.pbx_fore_soil.Size = New System.Drawing.Size(250, 250)
        Me.pbx_fore_soil.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_fore_soil.TabIndex = 8
        Me.pbx_fore_soil.TabStop = False
        '
        'pbx_fore_veg
        '
        Me.pbx_fore_veg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_fore_veg.Location = New System.Drawing.Point(270, 30)
        Me.pbx_fore_veg.Name = "pbx_fore_veg"
        Me.pbx_fore_veg.Size = New System.Drawing.Size(250, 250)
        Me.pbx_fore_veg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_fore_veg.TabIndex = 7
        Me.pbx_fore_veg.TabStop = False
        '
        'tpg_right
        '
        Me.tpg_right.Controls.Add(Me.Label11)
        Me.tpg_right.Controls.Add(Me.Label12)
        Me.tpg_right.Controls.Add(Me.Label13)
        Me.tpg_right.Controls.Add(Me.pbx_right_soil)
        Me.tpg_right.Controls.Add(Me.pbx_right_veg)
        Me.tpg_right.Controls.Add(Me.pbx_right)
        Me.tpg_right.Location = New System.Drawing.Point(4, 22)
        Me.tpg_right.Name = "tpg_right"
        Me.tpg_right.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg_right.Size = New System.Drawing.Size(792, 284)
        Me.tpg_right.TabIndex = 1
        Me.tpg_right.Text = "右"
        Me.tpg_right.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(112, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 13)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "切り出し"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(637, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "土壌"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(378, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 13)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "植生"
        '
        'pbx_right_soil
        '
        Me.pbx_right_soil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_right_soil.Location = New System.Drawing.Point(530, 30)
        Me.pbx_right_soil.Name = "pbx_right_soil"
        Me.pbx_right_soil.Size = New System.Drawing.Size(250, 250)
        Me.pbx_right_soil.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_right_soil.TabIndex = 10
        Me.pbx_right_soil.TabStop = False
        '
        'pbx_right_veg
        '
        Me.pbx_right_veg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_right_veg.Location = New System.Drawing.Point(270, 30)
        Me.pbx_right_veg.Name = "pbx_right_veg"
        Me.pbx_right_veg.Size = New System.Drawing.Size(250, 250)
        Me.pbx_right_veg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_right_veg.TabIndex = 9
        Me.pbx_right_veg.TabStop = False
        '
        'tpg_rear
        '
        Me.tpg_rear.Controls.Add(Me.Label14)
        Me.tpg_rear.Controls.Add(Me.Label15)
        Me.tpg_rear.Controls.Add(Me.Label16)
        Me.tpg_rear.Controls.Add(Me.pbx_rear_soil)
        Me.tpg_rear.Controls.Add(Me.pbx_rear_veg)
        Me.tpg_rear.Controls.Add(Me.pbx_rear)
        Me.tpg_rear.Location = New System.Drawing.Point(4, 22)
        Me.tpg_rear.Name = "tpg_rear"
        Me.tpg_rear.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg_rear.Size = New System.Drawing.Size(792, 284)
        Me.tpg_rear.TabIndex = 2
        Me.tpg_rear.Text = "後"
        Me.tpg_rear.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(112, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "切り出し"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(637, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 13)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "土壌"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(378, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 13)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "植生"
        '
        'pbx_rear_soil
        '
        Me.pbx_rear_soil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_rear_soil.Location = New System.Drawing.Point(530, 30)
        Me.pbx_rear_soil.Name = "pbx_rear_soil"
        Me.pbx_rear_soil.Size = New System.Drawing.Size(250, 250)
        Me.pbx_rear_soil.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_rear_soil.TabIndex = 12
        Me.pbx_rear_soil.TabStop = False
        '
        'pbx_rear_veg
        '
        Me.pbx_rear_veg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_rear_veg.Location = New System.Drawing.Point(270, 30)
        Me.pbx_rear_veg.Name = "pbx_rear_veg"
        Me.pbx_rear_veg.Size = New System.Drawing.Size(250, 250)
        Me.pbx_rear_veg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_rear_veg.TabIndex = 11
        Me.pbx_rear_veg.TabStop = False
        '
        'tpg_left
        '
        Me.tpg_left.Controls.Add(Me.Label17)
        Me.tpg_left.Controls.Add(Me.Label18)
        Me.tpg_left.Controls.Add(Me.Label19)
        Me.tpg_left.Controls.Add(Me.pbx_left_soil)
        Me.tpg_left.Controls.Add(Me.pbx_left_veg)
        Me.tpg_left.Controls.Add(Me.pbx_left)
        Me.tpg_left.Location = New System.Drawing.Point(4, 22)
        Me.tpg_left.Name = "tpg_left"
        Me.tpg_left.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg_left.Size = New System.Drawing.Size(792, 284)
        Me.tpg_left.TabIndex = 3
        Me.tpg_left.Text = "左"
        Me.tpg_left.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(112, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 13)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "切り出し"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(637, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 13)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "土壌"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(378, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 13)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "植生"
        '
        'pbx_left_soil
        '
        Me.pbx_left_soil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_left_soil.Location = New System.Drawing.Point(530, 30)
        Me.pbx_left_soil.Name = "pbx_left_soil"
        Me.pbx_left_soil.Size = New System.Drawing.Size(250, 250)
        Me.pbx_left_soil.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_left_soil.TabIndex = 14
        Me.pbx_left_soil.TabStop = False
        '
        'pbx_left_veg
        '
        Me.pbx_left_veg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_left_veg.Location = New System.Drawing.Point(270, 30)
        Me.pbx_left_veg.Name = "pbx_left_veg"
        Me.pbx_left_veg.Size = New System.Drawing.Size(250, 250)
        Me.pbx_left_veg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbx_left_veg.TabIndex = 13
        Me.pbx_left_veg.TabStop = False
        '
        'NUD_highVeg
        '
        Me.NUD_highVeg.Location = New System.Drawing.Point(707, 229)
        Me.NUD_highVeg.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.NUD_highVeg.Name = "NUD_highVeg"
        Me.NUD_highVeg.Size = New System.Drawing.Size(40, 19)
        Me.NUD_highVeg.TabIndex = 30
        Me.NUD_highVeg.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'NUD_lowVeg
        '
        Me.NUD_lowVeg.Location = New System.Drawing.Point(636, 229)
        Me.NUD_lowVeg.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.NUD_lowVeg.Name = "NUD_lowVeg"
        Me.NUD_lowVeg.Size = New System.Drawing.Size(40, 19)
        Me.NUD_lowVeg.TabIndex = 29
        Me.NUD_lowVeg.Value = New Decimal(New Integer() {70, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(684, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "－"
        '
        'lbl_H
        '
        Me.lbl_H.AutoSize = True
        Me.lbl_H.Location = New System.Drawing.Point(554, 233)
        Me.lbl_H.Name = "lbl_H"
        Me.lbl_H.Size = New System.Drawing.Size(77, 12)
        Me.lbl_H.TabIndex = 27
        Me.lbl_H.Text = "H:色相(0-360)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(541, 213)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "植生"
        '
        'NUD_highV
        '
        Me.NUD_highV.Location = New System.Drawing.Point(707, 277)
        Me.NUD_highV.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_highV.Name = "NUD_highV"
        Me.NUD_highV.Size = New System.Drawing.Size(40, 19)
        Me.NUD_highV.TabIndex = 34
        Me.NUD_highV.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'NUD_lowV
        '
        Me.NUD_lowV.Location = New System.Drawing.Point(636, 277)
        Me.NUD_lowV.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NUD_lowV.Name = "NUD_lowV"
        Me.NUD_lowV.Size = New System.Drawing.Size(40, 19)
        Me.NUD_lowV.TabIndex = 33
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(684, 280)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "－"
        '
        'lbl_soilV
        '
        Me.lbl_soilV.AutoSize = True
        Me.lbl_soilV.Location = New System.Drawing.Point(554, 281)
        Me.lbl_soilV.Name = "lbl_soilV"
        Me.lbl_soilV.Size = New System.Drawing.Size(77, 12)
        Me.lbl_soilV.TabIndex = 31
        Me.lbl_soilV.Text = "V:明度(0-255)"
        '
        'lbl_soil
        '
        Me.lbl_soil.AutoSize = True
        Me.lbl_soil.Location = New System.Drawing.Point(541, 261)
        Me.lbl_soil.Name = "lbl_soil"
        Me.lbl_soil.Size = New System.Drawing.Size(29, 12)
        Me.lbl_soil.TabIndex = 35
        Me.lbl_soil.Text = "土壌"
        '
        'chk_keep
        '
        Me.chk_keep.AutoSize = True
        Me.chk_keep.Location = New System.Drawing.Point(628, 16)
        Me.chk_keep.Name = "chk_keep"
        Me.chk_keep.Size = New System.Drawing.Size(189, 16)
        Me.chk_keep.TabIndex = 36
        Me.chk_keep.Text = "切り出した画像をファイルとして残す"
        Me.chk_keep.UseVisualStyleBackColor = True
        '
        'cbn_execute
        '
        Me.cbn_execute.Location = New System.Drawing.Point(533, 12)
        Me.cbn_execute.Name = "cbn_execute"
        Me.cbn_execute.Size = New System.Drawing.Size(75, 23)
        Me.cbn_execute.TabIndex = 37
        Me.cbn_execute.Text = "評価"
        Me.cbn_execute.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 631)
        Me.Controls.Add(Me.cbn_execute)
        Me.Controls.Add(Me.chk_keep)
        Me.Controls.Add(Me.lbl_soil)
        Me.Controls.Add(Me.NUD_highV)
        Me.Controls.Add(Me.NUD_lowV)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_soilV)
        Me.Controls.Add(Me.NUD_highVeg)
        Me.Controls.Add(Me.NUD_lowVeg)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_H)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cbn_clip)
        Me.Controls.Add(Me.tbx_LonDMS)
        Me.Controls.Add(Me.tbx_LatDMS)
        Me.Controls.Add(Me.tbx_DateTime)
        Me.Controls.Add(Me.tbx_LonDD)
        Me.Controls.Add(Me.tbx_LatDD)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NUD_incl)
        Me.Controls.Add(Me.pbx_VR)
        Me.Controls.Add(Me.tbx_image)
        Me.Controls.Add(Me.cbn_image)
        Me.Name = "Form1"
        Me.Text = "VRvegAuto"
        CType(Me.pbx_VR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_fore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_right, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_rear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_left, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_incl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tpg_fore.ResumeLayout(False)
        Me.tpg_fore.PerformLayout()
        CType(Me.pbx_fore_soil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_fore_veg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpg_right.ResumeLayout(False)
        Me.tpg_right.PerformLayout()
        CType(Me.pbx_right_soil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_right_veg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpg_rear.ResumeLayout(False)
        Me.tpg_rear.PerformLayout()
        CType(Me.pbx_rear_soil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_rear_veg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpg_left.ResumeLayout(False)
        Me.tpg_left.PerformLayout()
        CType(Me.pbx_left_soil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_left_veg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_highVeg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_lowVeg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_highV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_lowV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbx_image As TextBox
    Friend WithEvents cbn_image As Button
    Friend WithEvents pbx_VR As PictureBox
    Friend WithEvents pbx_fore As PictureBox
    Friend WithEvents pbx_right As PictureBox
    Friend WithEvents pbx_rear As PictureBox
    Friend WithEvents pbx_left As PictureBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents NUD_incl As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents tbx_LatDD As TextBox
    Friend WithEvents tbx_LonDD As TextBox
    Friend WithEvents tbx_DateTime As TextBox
    Friend WithEvents tbx_LonDMS As TextBox
    Friend WithEvents tbx_LatDMS As TextBox
    Friend WithEvents cbn_clip As Button
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents tpg_fore As TabPage
    Friend WithEvents pbx_fore_soil As PictureBox
    Friend WithEvents pbx_fore_veg As PictureBox
    Friend WithEvents tpg_right As TabPage
    Friend WithEvents pbx_right_soil As PictureBox
    Friend WithEvents pbx_right_veg As PictureBox
    Friend WithEvents tpg_rear As TabPage
    Friend WithEvents pbx_rear_soil As PictureBox
    Friend WithEvents pbx_rear_veg As PictureBox
    Friend WithEvents tpg_left As TabPage
    Friend WithEvents pbx_left_soil As PictureBox
    Friend WithEvents pbx_left_veg As PictureBox
    Friend WithEvents NUD_highVeg As NumericUpDown
    Friend WithEvents NUD_lowVeg As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents lbl_H As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents NUD_highV As NumericUpDown
    Friend WithEvents NUD_lowV As NumericUpDown
    Friend WithEvents Label3 As Label
    Friend WithEvents lbl_soilV As Label
    Friend WithEvents lbl_soil As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents chk_keep As CheckBox
    Friend WithEvents cbn_execute As Button
End Class
