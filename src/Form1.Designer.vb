<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Depth = New System.Windows.Forms.TextBox
        Me.Wheight1 = New System.Windows.Forms.TextBox
        Me.Period1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Xdis = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Ydis = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Thetaa = New System.Windows.Forms.TextBox
        Me.Phii = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Lee = New System.Windows.Forms.TextBox
        Me.Lss = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Incident1 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Wtype = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Incident2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Period2 = New System.Windows.Forms.TextBox
        Me.Wheight2 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.length2 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.length1 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 15)
        Me.Label1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(55, 33)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "水深d(m)="
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft JhengHei UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(116, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(437, 19)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "兩孤立波交會3D波動    王小明    2022/05/28  2026/01/02更新" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(0, 61)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "波高H1(m)="
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(395, 38)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 15)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "有效週期T1(秒)="
        '
        'Depth
        '
        Me.Depth.BackColor = System.Drawing.SystemColors.Info
        Me.Depth.Location = New System.Drawing.Point(116, 33)
        Me.Depth.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Depth.Name = "Depth"
        Me.Depth.Size = New System.Drawing.Size(57, 23)
        Me.Depth.TabIndex = 9
        '
        'Wheight1
        '
        Me.Wheight1.BackColor = System.Drawing.SystemColors.Info
        Me.Wheight1.Location = New System.Drawing.Point(62, 59)
        Me.Wheight1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Wheight1.Name = "Wheight1"
        Me.Wheight1.Size = New System.Drawing.Size(28, 23)
        Me.Wheight1.TabIndex = 10
        '
        'Period1
        '
        Me.Period1.BackColor = System.Drawing.SystemColors.Window
        Me.Period1.Location = New System.Drawing.Point(482, 34)
        Me.Period1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Period1.Name = "Period1"
        Me.Period1.Size = New System.Drawing.Size(56, 23)
        Me.Period1.TabIndex = 11
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Button1.Font = New System.Drawing.Font("Microsoft JhengHei UI", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Button1.Location = New System.Drawing.Point(3, 134)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 22)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "波浪特性"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Button2.Font = New System.Drawing.Font("Microsoft JhengHei UI", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button2.Location = New System.Drawing.Point(159, 134)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(73, 22)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "波動顯示"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Button6.Font = New System.Drawing.Font("Microsoft JhengHei UI", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Button6.Location = New System.Drawing.Point(79, 134)
        Me.Button6.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(73, 22)
        Me.Button6.TabIndex = 21
        Me.Button6.Text = "重新輸入"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft JhengHei UI", 10.0!)
        Me.Label10.Location = New System.Drawing.Point(181, 18)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 18)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "輸入條件"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox1.Location = New System.Drawing.Point(55, 176)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(636, 391)
        Me.PictureBox1.TabIndex = 25
        Me.PictureBox1.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft JhengHei UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(567, 158)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(117, 15)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "波高對水深放大10倍"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(35, 164)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(0, 15)
        Me.Label16.TabIndex = 32
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(196, 35)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(72, 15)
        Me.Label39.TabIndex = 57
        Me.Label39.Text = "網格X間隔="
        '
        'Xdis
        '
        Me.Xdis.BackColor = System.Drawing.SystemColors.Info
        Me.Xdis.Location = New System.Drawing.Point(263, 33)
        Me.Xdis.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Xdis.Name = "Xdis"
        Me.Xdis.Size = New System.Drawing.Size(24, 23)
        Me.Xdis.TabIndex = 58
        Me.Xdis.Text = "5"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(197, 57)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(71, 15)
        Me.Label40.TabIndex = 59
        Me.Label40.Text = "網格Y間隔="
        '
        'Ydis
        '
        Me.Ydis.BackColor = System.Drawing.SystemColors.Info
        Me.Ydis.Location = New System.Drawing.Point(265, 57)
        Me.Ydis.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Ydis.Name = "Ydis"
        Me.Ydis.Size = New System.Drawing.Size(22, 23)
        Me.Ydis.TabIndex = 60
        Me.Ydis.Text = "5"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(289, 38)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(72, 15)
        Me.Label41.TabIndex = 61
        Me.Label41.Text = "水平角(。)="
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(290, 61)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(72, 15)
        Me.Label42.TabIndex = 62
        Me.Label42.Text = "天頂角(。)="
        '
        'Thetaa
        '
        Me.Thetaa.BackColor = System.Drawing.SystemColors.Info
        Me.Thetaa.Location = New System.Drawing.Point(358, 34)
        Me.Thetaa.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Thetaa.Name = "Thetaa"
        Me.Thetaa.Size = New System.Drawing.Size(35, 23)
        Me.Thetaa.TabIndex = 63
        Me.Thetaa.Text = "25"
        '
        'Phii
        '
        Me.Phii.BackColor = System.Drawing.SystemColors.Info
        Me.Phii.Location = New System.Drawing.Point(357, 61)
        Me.Phii.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Phii.Name = "Phii"
        Me.Phii.Size = New System.Drawing.Size(36, 23)
        Me.Phii.TabIndex = 64
        Me.Phii.Text = "20"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(287, 84)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(77, 15)
        Me.Label43.TabIndex = 65
        Me.Label43.Text = "視點距離Le="
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(289, 110)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(75, 15)
        Me.Label44.TabIndex = 66
        Me.Label44.Text = "透視距離Ls="
        '
        'Lee
        '
        Me.Lee.BackColor = System.Drawing.SystemColors.Info
        Me.Lee.Location = New System.Drawing.Point(358, 85)
        Me.Lee.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Lee.Name = "Lee"
        Me.Lee.Size = New System.Drawing.Size(35, 23)
        Me.Lee.TabIndex = 67
        Me.Lee.Text = "1200"
        '
        'Lss
        '
        Me.Lss.BackColor = System.Drawing.SystemColors.Info
        Me.Lss.Location = New System.Drawing.Point(358, 109)
        Me.Lss.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Lss.Name = "Lss"
        Me.Lss.Size = New System.Drawing.Size(35, 23)
        Me.Lss.TabIndex = 68
        Me.Lss.Text = "900"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(3, 89)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(71, 15)
        Me.Label36.TabIndex = 69
        Me.Label36.Text = "波入射角1="
        '
        'Incident1
        '
        Me.Incident1.BackColor = System.Drawing.SystemColors.Info
        Me.Incident1.Location = New System.Drawing.Point(62, 87)
        Me.Incident1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Incident1.Name = "Incident1"
        Me.Incident1.Size = New System.Drawing.Size(28, 23)
        Me.Incident1.TabIndex = 70
        Me.Incident1.Text = "30"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(197, 82)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 15)
        Me.Label17.TabIndex = 71
        Me.Label17.Text = "波形表示  ="
        '
        'Wtype
        '
        Me.Wtype.BackColor = System.Drawing.SystemColors.Info
        Me.Wtype.Location = New System.Drawing.Point(265, 83)
        Me.Wtype.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Wtype.Name = "Wtype"
        Me.Wtype.Size = New System.Drawing.Size(22, 23)
        Me.Wtype.TabIndex = 72
        Me.Wtype.Text = "1"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(235, 104)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 45)
        Me.Label18.TabIndex = 73
        Me.Label18.Text = "1:波峰線" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2:波向線" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3:網格線"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft JhengHei UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(55, 158)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(163, 15)
        Me.Label15.TabIndex = 76
        Me.Label15.Text = "孤立波理論適用於d/L小於0.1"
        '
        'Incident2
        '
        Me.Incident2.BackColor = System.Drawing.SystemColors.Info
        Me.Incident2.Location = New System.Drawing.Point(157, 87)
        Me.Incident2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Incident2.Name = "Incident2"
        Me.Incident2.Size = New System.Drawing.Size(35, 23)
        Me.Incident2.TabIndex = 93
        Me.Incident2.Text = "-30"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(92, 89)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 15)
        Me.Label7.TabIndex = 92
        Me.Label7.Text = "波入射角2="
        '
        'Period2
        '
        Me.Period2.BackColor = System.Drawing.SystemColors.Window
        Me.Period2.Location = New System.Drawing.Point(624, 34)
        Me.Period2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Period2.Name = "Period2"
        Me.Period2.Size = New System.Drawing.Size(56, 23)
        Me.Period2.TabIndex = 91
        '
        'Wheight2
        '
        Me.Wheight2.BackColor = System.Drawing.SystemColors.Info
        Me.Wheight2.Location = New System.Drawing.Point(155, 60)
        Me.Wheight2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Wheight2.Name = "Wheight2"
        Me.Wheight2.Size = New System.Drawing.Size(35, 23)
        Me.Wheight2.TabIndex = 90
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(541, 36)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 15)
        Me.Label8.TabIndex = 89
        Me.Label8.Text = "有效週期T2(秒)="
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(92, 62)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 15)
        Me.Label9.TabIndex = 88
        Me.Label9.Text = "波高H2(m)="
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(304, 134)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(151, 30)
        Me.Label20.TabIndex = 98
        Me.Label20.Text = "配合輸入條件" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "可適度調整視點及透視距離"
        '
        'length2
        '
        Me.length2.BackColor = System.Drawing.SystemColors.Window
        Me.length2.Location = New System.Drawing.Point(624, 59)
        Me.length2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.length2.Name = "length2"
        Me.length2.Size = New System.Drawing.Size(56, 23)
        Me.length2.TabIndex = 102
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(541, 61)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 15)
        Me.Label6.TabIndex = 101
        Me.Label6.Text = "有效波長L2(m)="
        '
        'length1
        '
        Me.length1.BackColor = System.Drawing.SystemColors.Window
        Me.length1.Location = New System.Drawing.Point(482, 59)
        Me.length1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.length1.Name = "length1"
        Me.length1.Size = New System.Drawing.Size(56, 23)
        Me.length1.TabIndex = 100
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(395, 63)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 15)
        Me.Label11.TabIndex = 99
        Me.Label11.Text = "有效波長L1(m)="
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(750, 616)
        Me.Controls.Add(Me.length2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.length1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Incident2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Period2)
        Me.Controls.Add(Me.Wheight2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Wtype)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Incident1)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Lss)
        Me.Controls.Add(Me.Lee)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Phii)
        Me.Controls.Add(Me.Thetaa)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Ydis)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Xdis)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Period1)
        Me.Controls.Add(Me.Wheight1)
        Me.Controls.Add(Me.Depth)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Depth As System.Windows.Forms.TextBox
    Friend WithEvents Wheight1 As System.Windows.Forms.TextBox
    Friend WithEvents Period1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Xdis As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Ydis As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Thetaa As System.Windows.Forms.TextBox
    Friend WithEvents Phii As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Lee As System.Windows.Forms.TextBox
    Friend WithEvents Lss As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Incident1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Wtype As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Incident2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Period2 As System.Windows.Forms.TextBox
    Friend WithEvents Wheight2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents length2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents length1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label

End Class
