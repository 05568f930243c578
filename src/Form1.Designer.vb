<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Label1 = New Label()
        Label2 = New Label()
        Label3 = New Label()
        Label4 = New Label()
        Label5 = New Label()
        Label6 = New Label()
        Label7 = New Label()
        Label8 = New Label()
        Label9 = New Label()
        Depth = New TextBox()
        Hheight = New TextBox()
        Period = New TextBox()
        Freq = New TextBox()
        Length = New TextBox()
        Velocity = New TextBox()
        Group = New TextBox()
        Button1 = New Button()
        Button2 = New Button()
        Button6 = New Button()
        Label10 = New Label()
        Label11 = New Label()
        PictureBox1 = New PictureBox()
        Label13 = New Label()
        Label14 = New Label()
        dL = New TextBox()
        Label16 = New Label()
        Label17 = New Label()
        Label18 = New Label()
        Label19 = New Label()
        Label20 = New Label()
        Label21 = New Label()
        Label22 = New Label()
        Label23 = New Label()
        Label24 = New Label()
        Label25 = New Label()
        Label26 = New Label()
        Label27 = New Label()
        Label28 = New Label()
        Label29 = New Label()
        Label30 = New Label()
        Label31 = New Label()
        Label32 = New Label()
        Label33 = New Label()
        Label34 = New Label()
        Label12 = New Label()
        Label15 = New Label()
        Eps = New TextBox()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(2, 0)
        Label1.Margin = New Padding(2, 0, 2, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(0, 15)
        Label1.TabIndex = 0
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(73, 70)
        Label2.Margin = New Padding(2, 0, 2, 0)
        Label2.Name = "Label2"
        Label2.Size = New Size(82, 15)
        Label2.TabIndex = 1
        Label2.Text = "水深  d  (m) ="
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("Microsoft JhengHei UI", 12F, FontStyle.Bold)
        Label3.Location = New Point(139, 0)
        Label3.Margin = New Padding(2, 0, 2, 0)
        Label3.Name = "Label3"
        Label3.Size = New Size(331, 20)
        Label3.TabIndex = 2
        Label3.Text = "完全重複波波動軌跡    mitadex    2022/04/23 " & vbCrLf
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(73, 101)
        Label4.Margin = New Padding(2, 0, 2, 0)
        Label4.Name = "Label4"
        Label4.Size = New Size(83, 15)
        Label4.TabIndex = 3
        Label4.Text = "波高  H  (m) ="
        Label4.TextAlign = ContentAlignment.TopCenter
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Location = New Point(73, 130)
        Label5.Margin = New Padding(2, 0, 2, 0)
        Label5.Name = "Label5"
        Label5.Size = New Size(82, 15)
        Label5.TabIndex = 4
        Label5.Text = "週期  T  (秒) ="
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Location = New Point(270, 98)
        Label6.Margin = New Padding(2, 0, 2, 0)
        Label6.Name = "Label6"
        Label6.Size = New Size(93, 15)
        Label6.TabIndex = 5
        Label6.Text = "波數  K  (1/m) ="
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Location = New Point(270, 70)
        Label7.Margin = New Padding(2, 0, 2, 0)
        Label7.Name = "Label7"
        Label7.Size = New Size(92, 15)
        Label7.TabIndex = 6
        Label7.Text = "波長  L  (m)     ="
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Location = New Point(270, 128)
        Label8.Margin = New Padding(2, 0, 2, 0)
        Label8.Name = "Label8"
        Label8.Size = New Size(99, 15)
        Label8.TabIndex = 7
        Label8.Text = "波速  C(m/sec) ="
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Location = New Point(264, 158)
        Label9.Margin = New Padding(2, 0, 2, 0)
        Label9.Name = "Label9"
        Label9.Size = New Size(100, 15)
        Label9.TabIndex = 8
        Label9.Text = "群速度 (m/sec) ="
        ' 
        ' Depth
        ' 
        Depth.BackColor = SystemColors.Info
        Depth.Location = New Point(156, 66)
        Depth.Margin = New Padding(2)
        Depth.Name = "Depth"
        Depth.Size = New Size(97, 23)
        Depth.TabIndex = 9
        ' 
        ' Hheight
        ' 
        Hheight.BackColor = SystemColors.Info
        Hheight.Location = New Point(156, 97)
        Hheight.Margin = New Padding(2)
        Hheight.Name = "Hheight"
        Hheight.Size = New Size(97, 23)
        Hheight.TabIndex = 10
        ' 
        ' Period
        ' 
        Period.BackColor = SystemColors.Info
        Period.Location = New Point(157, 126)
        Period.Margin = New Padding(2)
        Period.Name = "Period"
        Period.Size = New Size(96, 23)
        Period.TabIndex = 11
        ' 
        ' Freq
        ' 
        Freq.Location = New Point(359, 92)
        Freq.Margin = New Padding(2)
        Freq.Name = "Freq"
        Freq.Size = New Size(97, 23)
        Freq.TabIndex = 12
        ' 
        ' Length
        ' 
        Length.Location = New Point(359, 65)
        Length.Margin = New Padding(2)
        Length.Name = "Length"
        Length.Size = New Size(97, 23)
        Length.TabIndex = 13
        ' 
        ' Velocity
        ' 
        Velocity.Location = New Point(359, 123)
        Velocity.Margin = New Padding(2)
        Velocity.Name = "Velocity"
        Velocity.Size = New Size(97, 23)
        Velocity.TabIndex = 14
        ' 
        ' Group
        ' 
        Group.Location = New Point(359, 158)
        Group.Margin = New Padding(2)
        Group.Name = "Group"
        Group.Size = New Size(97, 23)
        Group.TabIndex = 15
        ' 
        ' Button1
        ' 
        Button1.BackColor = SystemColors.GradientActiveCaption
        Button1.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold Or FontStyle.Italic)
        Button1.Location = New Point(486, 63)
        Button1.Margin = New Padding(2)
        Button1.Name = "Button1"
        Button1.Size = New Size(95, 27)
        Button1.TabIndex = 16
        Button1.Text = "波浪特性"
        Button1.UseVisualStyleBackColor = False
        ' 
        ' Button2
        ' 
        Button2.BackColor = SystemColors.GradientActiveCaption
        Button2.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold Or FontStyle.Italic)
        Button2.ForeColor = SystemColors.ActiveCaptionText
        Button2.Location = New Point(486, 141)
        Button2.Margin = New Padding(2)
        Button2.Name = "Button2"
        Button2.Size = New Size(95, 27)
        Button2.TabIndex = 17
        Button2.Text = "波動顯示"
        Button2.UseVisualStyleBackColor = False
        ' 
        ' Button6
        ' 
        Button6.BackColor = SystemColors.GradientActiveCaption
        Button6.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold Or FontStyle.Italic)
        Button6.Location = New Point(486, 101)
        Button6.Margin = New Padding(2)
        Button6.Name = "Button6"
        Button6.Size = New Size(95, 27)
        Button6.TabIndex = 21
        Button6.Text = "重新輸入"
        Button6.UseVisualStyleBackColor = False
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Font = New Font("Microsoft JhengHei UI", 12F)
        Label10.Location = New Point(123, 31)
        Label10.Margin = New Padding(2, 0, 2, 0)
        Label10.Name = "Label10"
        Label10.Size = New Size(97, 20)
        Label10.TabIndex = 22
        Label10.Text = "輸  入  條  件"
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.Font = New Font("Microsoft JhengHei UI", 12F)
        Label11.Location = New Point(323, 31)
        Label11.Margin = New Padding(2, 0, 2, 0)
        Label11.Name = "Label11"
        Label11.Size = New Size(97, 20)
        Label11.TabIndex = 23
        Label11.Text = "計  算  結  果"
        ' 
        ' PictureBox1
        ' 
        PictureBox1.BackColor = SystemColors.Control
        PictureBox1.Location = New Point(48, 261)
        PictureBox1.Margin = New Padding(2)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(636, 241)
        PictureBox1.TabIndex = 25
        PictureBox1.TabStop = False
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold)
        Label13.Location = New Point(574, 243)
        Label13.Margin = New Padding(2, 0, 2, 0)
        Label13.Name = "Label13"
        Label13.Size = New Size(120, 18)
        Label13.TabIndex = 28
        Label13.Text = "橫軸取1.25倍波長"
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.Location = New Point(264, 189)
        Label14.Margin = New Padding(2, 0, 2, 0)
        Label14.Name = "Label14"
        Label14.Size = New Size(98, 15)
        Label14.TabIndex = 29
        Label14.Text = "水深波長比 d/L="
        ' 
        ' dL
        ' 
        dL.Location = New Point(359, 189)
        dL.Margin = New Padding(2)
        dL.Name = "dL"
        dL.Size = New Size(97, 23)
        dL.TabIndex = 30
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.Location = New Point(26, 248)
        Label16.Margin = New Padding(2, 0, 2, 0)
        Label16.Name = "Label16"
        Label16.Size = New Size(0, 15)
        Label16.TabIndex = 32
        ' 
        ' Label17
        ' 
        Label17.AutoSize = True
        Label17.Location = New Point(32, 313)
        Label17.Margin = New Padding(2, 0, 2, 0)
        Label17.Name = "Label17"
        Label17.Size = New Size(14, 15)
        Label17.TabIndex = 40
        Label17.Text = "0"
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Location = New Point(11, 346)
        Label18.Margin = New Padding(2, 0, 2, 0)
        Label18.Name = "Label18"
        Label18.Size = New Size(37, 15)
        Label18.TabIndex = 34
        Label18.Text = "-0.2d"
        ' 
        ' Label19
        ' 
        Label19.AutoSize = True
        Label19.Location = New Point(11, 378)
        Label19.Margin = New Padding(2, 0, 2, 0)
        Label19.Name = "Label19"
        Label19.Size = New Size(37, 15)
        Label19.TabIndex = 35
        Label19.Text = "-0.4d"
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.Location = New Point(11, 411)
        Label20.Margin = New Padding(2, 0, 2, 0)
        Label20.Name = "Label20"
        Label20.Size = New Size(37, 15)
        Label20.TabIndex = 36
        Label20.Text = "-0.6d"
        ' 
        ' Label21
        ' 
        Label21.AutoSize = True
        Label21.Location = New Point(11, 443)
        Label21.Margin = New Padding(2, 0, 2, 0)
        Label21.Name = "Label21"
        Label21.Size = New Size(37, 15)
        Label21.TabIndex = 37
        Label21.Text = "-0.8d"
        ' 
        ' Label22
        ' 
        Label22.AutoSize = True
        Label22.Location = New Point(24, 476)
        Label22.Margin = New Padding(2, 0, 2, 0)
        Label22.Name = "Label22"
        Label22.Size = New Size(20, 15)
        Label22.TabIndex = 38
        Label22.Text = "-d"
        ' 
        ' Label23
        ' 
        Label23.AutoSize = True
        Label23.Location = New Point(174, 504)
        Label23.Margin = New Padding(2, 0, 2, 0)
        Label23.Name = "Label23"
        Label23.Size = New Size(32, 15)
        Label23.TabIndex = 39
        Label23.Text = "1/4L"
        ' 
        ' Label24
        ' 
        Label24.AutoSize = True
        Label24.Location = New Point(302, 504)
        Label24.Margin = New Padding(2, 0, 2, 0)
        Label24.Name = "Label24"
        Label24.Size = New Size(32, 15)
        Label24.TabIndex = 40
        Label24.Text = "1/2L"
        ' 
        ' Label25
        ' 
        Label25.AutoSize = True
        Label25.Location = New Point(429, 504)
        Label25.Margin = New Padding(2, 0, 2, 0)
        Label25.Name = "Label25"
        Label25.Size = New Size(32, 15)
        Label25.TabIndex = 41
        Label25.Text = "3/4L"
        ' 
        ' Label26
        ' 
        Label26.AutoSize = True
        Label26.Location = New Point(111, 504)
        Label26.Margin = New Padding(2, 0, 2, 0)
        Label26.Name = "Label26"
        Label26.Size = New Size(32, 15)
        Label26.TabIndex = 42
        Label26.Text = "1/8L"
        ' 
        ' Label27
        ' 
        Label27.AutoSize = True
        Label27.Location = New Point(238, 504)
        Label27.Margin = New Padding(2, 0, 2, 0)
        Label27.Name = "Label27"
        Label27.Size = New Size(32, 15)
        Label27.TabIndex = 43
        Label27.Text = "3/8L"
        ' 
        ' Label28
        ' 
        Label28.AutoSize = True
        Label28.Location = New Point(365, 504)
        Label28.Margin = New Padding(2, 0, 2, 0)
        Label28.Name = "Label28"
        Label28.Size = New Size(32, 15)
        Label28.TabIndex = 44
        Label28.Text = "5/8L"
        ' 
        ' Label29
        ' 
        Label29.AutoSize = True
        Label29.Location = New Point(556, 504)
        Label29.Margin = New Padding(2, 0, 2, 0)
        Label29.Name = "Label29"
        Label29.Size = New Size(13, 15)
        Label29.TabIndex = 45
        Label29.Text = "L"
        ' 
        ' Label30
        ' 
        Label30.AutoSize = True
        Label30.Location = New Point(47, 504)
        Label30.Margin = New Padding(2, 0, 2, 0)
        Label30.Name = "Label30"
        Label30.Size = New Size(14, 15)
        Label30.TabIndex = 46
        Label30.Text = "0"
        ' 
        ' Label31
        ' 
        Label31.AutoSize = True
        Label31.Location = New Point(588, 504)
        Label31.Margin = New Padding(2, 0, 2, 0)
        Label31.Name = "Label31"
        Label31.Size = New Size(44, 15)
        Label31.TabIndex = 47
        Label31.Text = "1.125L"
        ' 
        ' Label32
        ' 
        Label32.AutoSize = True
        Label32.Location = New Point(652, 504)
        Label32.Margin = New Padding(2, 0, 2, 0)
        Label32.Name = "Label32"
        Label32.Size = New Size(37, 15)
        Label32.TabIndex = 48
        Label32.Text = "1.25L"
        ' 
        ' Label33
        ' 
        Label33.AutoSize = True
        Label33.Location = New Point(493, 504)
        Label33.Margin = New Padding(2, 0, 2, 0)
        Label33.Name = "Label33"
        Label33.Size = New Size(32, 15)
        Label33.TabIndex = 49
        Label33.Text = "7/8L"
        ' 
        ' Label34
        ' 
        Label34.AutoSize = True
        Label34.Location = New Point(48, 221)
        Label34.Margin = New Padding(2, 0, 2, 0)
        Label34.Name = "Label34"
        Label34.Size = New Size(319, 15)
        Label34.TabIndex = 50
        Label34.Text = "黑點表示水粒子運動，淺藍色為軌跡。以實際狀態輸入為宜"
        ' 
        ' Label12
        ' 
        Label12.AutoSize = True
        Label12.Location = New Point(495, 189)
        Label12.Name = "Label12"
        Label12.Size = New Size(223, 15)
        Label12.TabIndex = 51
        Label12.Text = "欲了解靜態變動調整相位角後按波浪特性"
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Location = New Point(74, 159)
        Label15.Name = "Label15"
        Label15.Size = New Size(78, 15)
        Label15.TabIndex = 52
        Label15.Text = "相位角(。)  ="
        ' 
        ' Eps
        ' 
        Eps.BackColor = SystemColors.Info
        Eps.Location = New Point(157, 160)
        Eps.Name = "Eps"
        Eps.Size = New Size(96, 23)
        Eps.TabIndex = 53
        Eps.Text = "0.0"
        ' 
        ' Form1
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.ControlLight
        ClientSize = New Size(788, 551)
        Controls.Add(Eps)
        Controls.Add(Label15)
        Controls.Add(Label12)
        Controls.Add(Label34)
        Controls.Add(Label33)
        Controls.Add(Label32)
        Controls.Add(Label31)
        Controls.Add(Label30)
        Controls.Add(Label29)
        Controls.Add(Label28)
        Controls.Add(Label27)
        Controls.Add(Label26)
        Controls.Add(Label25)
        Controls.Add(Label24)
        Controls.Add(Label23)
        Controls.Add(Label22)
        Controls.Add(Label21)
        Controls.Add(Label20)
        Controls.Add(Label19)
        Controls.Add(Label18)
        Controls.Add(Label17)
        Controls.Add(Label16)
        Controls.Add(dL)
        Controls.Add(Label14)
        Controls.Add(Label13)
        Controls.Add(PictureBox1)
        Controls.Add(Label11)
        Controls.Add(Label10)
        Controls.Add(Button6)
        Controls.Add(Button2)
        Controls.Add(Button1)
        Controls.Add(Group)
        Controls.Add(Velocity)
        Controls.Add(Length)
        Controls.Add(Freq)
        Controls.Add(Period)
        Controls.Add(Hheight)
        Controls.Add(Depth)
        Controls.Add(Label9)
        Controls.Add(Label8)
        Controls.Add(Label7)
        Controls.Add(Label6)
        Controls.Add(Label5)
        Controls.Add(Label4)
        Controls.Add(Label3)
        Controls.Add(Label2)
        Controls.Add(Label1)
        Margin = New Padding(2)
        Name = "Form1"
        Text = "Form1"
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Depth As TextBox
    Friend WithEvents Hheight As TextBox
    Friend WithEvents Period As TextBox
    Friend WithEvents Freq As TextBox
    Friend WithEvents Length As TextBox
    Friend WithEvents Velocity As TextBox
    Friend WithEvents Group As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents dL As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Eps As TextBox

End Class
