<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.CylinderWallTemp = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CylinderDiameter = New System.Windows.Forms.TextBox()
        Me.Calculate = New System.Windows.Forms.Button()
        Me.TransferC = New System.Windows.Forms.TextBox()
        Me.MessageWindow = New System.Windows.Forms.TextBox()
        Me.CoolantSpeed = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CoolantTemp = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CoolantName = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.inquiry = New System.Windows.Forms.LinkLabel()
        Me.free_consulting = New System.Windows.Forms.LinkLabel()
        Me.buy = New System.Windows.Forms.LinkLabel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'CylinderWallTemp
        '
        Me.CylinderWallTemp.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CylinderWallTemp.Location = New System.Drawing.Point(218, 97)
        Me.CylinderWallTemp.MaxLength = 15
        Me.CylinderWallTemp.Name = "CylinderWallTemp"
        Me.CylinderWallTemp.Size = New System.Drawing.Size(116, 19)
        Me.CylinderWallTemp.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(216, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 12)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "円柱表面温度 Tw(℃)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Location = New System.Drawing.Point(232, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 12)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "円柱直径 d(mm)"
        '
        'CylinderDiameter
        '
        Me.CylinderDiameter.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CylinderDiameter.Location = New System.Drawing.Point(231, 33)
        Me.CylinderDiameter.MaxLength = 15
        Me.CylinderDiameter.Name = "CylinderDiameter"
        Me.CylinderDiameter.Size = New System.Drawing.Size(90, 19)
        Me.CylinderDiameter.TabIndex = 1
        '
        'Calculate
        '
        Me.Calculate.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Calculate.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Calculate.ForeColor = System.Drawing.Color.Blue
        Me.Calculate.Location = New System.Drawing.Point(385, 277)
        Me.Calculate.Name = "Calculate"
        Me.Calculate.Size = New System.Drawing.Size(136, 30)
        Me.Calculate.TabIndex = 5
        Me.Calculate.Text = "計算"
        Me.Calculate.UseVisualStyleBackColor = False
        '
        'TransferC
        '
        Me.TransferC.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TransferC.Location = New System.Drawing.Point(385, 313)
        Me.TransferC.Name = "TransferC"
        Me.TransferC.ReadOnly = True
        Me.TransferC.Size = New System.Drawing.Size(136, 27)
        Me.TransferC.TabIndex = 6
        '
        'MessageWindow
        '
        Me.MessageWindow.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.MessageWindow.Location = New System.Drawing.Point(3, 495)
        Me.MessageWindow.Multiline = True
        Me.MessageWindow.Name = "MessageWindow"
        Me.MessageWindow.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MessageWindow.Size = New System.Drawing.Size(177, 114)
        Me.MessageWindow.TabIndex = 7
        '
        'CoolantSpeed
        '
        Me.CoolantSpeed.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CoolantSpeed.Location = New System.Drawing.Point(311, 414)
        Me.CoolantSpeed.MaxLength = 15
        Me.CoolantSpeed.Name = "CoolantSpeed"
        Me.CoolantSpeed.Size = New System.Drawing.Size(90, 19)
        Me.CoolantSpeed.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(313, 400)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 12)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "流速 u(m/sec)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(405, 400)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "主流温度 T" & Global.Microsoft.VisualBasic.ChrW(8206) & "∞(℃)"
        '
        'CoolantTemp
        '
        Me.CoolantTemp.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CoolantTemp.Location = New System.Drawing.Point(403, 414)
        Me.CoolantTemp.MaxLength = 15
        Me.CoolantTemp.Name = "CoolantTemp"
        Me.CoolantTemp.Size = New System.Drawing.Size(96, 19)
        Me.CoolantTemp.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(151, 191)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "クーラント種類"
        '
        'CoolantName
        '
        Me.CoolantName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoolantName.FormattingEnabled = True
        Me.CoolantName.Location = New System.Drawing.Point(153, 207)
        Me.CoolantName.MaxDropDownItems = 7
        Me.CoolantName.Name = "CoolantName"
        Me.CoolantName.Size = New System.Drawing.Size(250, 20)
        Me.CoolantName.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(382, 244)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 30)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "平均熱伝達率" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "hm(W/(m^2 K)"
        '
        'inquiry
        '
        Me.inquiry.AutoSize = True
        Me.inquiry.BackColor = System.Drawing.SystemColors.Window
        Me.inquiry.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.inquiry.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.inquiry.Location = New System.Drawing.Point(190, 547)
        Me.inquiry.Name = "inquiry"
        Me.inquiry.Size = New System.Drawing.Size(144, 62)
        Me.inquiry.TabIndex = 22
        Me.inquiry.TabStop = True
        Me.inquiry.Text = "「こんな機能がほしい!」" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「こんな値も計算して欲しい!」" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "と思った方は、クリック !" & _
            "!"
        Me.inquiry.Visible = False
        '
        'free_consulting
        '
        Me.free_consulting.AutoSize = True
        Me.free_consulting.BackColor = System.Drawing.SystemColors.Window
        Me.free_consulting.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.free_consulting.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.free_consulting.Location = New System.Drawing.Point(410, 483)
        Me.free_consulting.Name = "free_consulting"
        Me.free_consulting.Size = New System.Drawing.Size(111, 62)
        Me.free_consulting.TabIndex = 24
        Me.free_consulting.TabStop = True
        Me.free_consulting.Text = "「試用版」ユーザー様" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "限定" & Global.Microsoft.VisualBasic.ChrW(12288) & "無料技術相談" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "実施中 !"
        Me.free_consulting.Visible = False
        '
        'buy
        '
        Me.buy.AutoSize = True
        Me.buy.BackColor = System.Drawing.SystemColors.Window
        Me.buy.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.buy.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.buy.Location = New System.Drawing.Point(372, 547)
        Me.buy.Name = "buy"
        Me.buy.Size = New System.Drawing.Size(72, 62)
        Me.buy.TabIndex = 25
        Me.buy.TabStop = True
        Me.buy.Text = "「製品版」を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ご希望の方は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "こちら。"
        Me.buy.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(372, 460)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1.TabIndex = 26
        Me.ComboBox1.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(547, 621)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.buy)
        Me.Controls.Add(Me.free_consulting)
        Me.Controls.Add(Me.inquiry)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TransferC)
        Me.Controls.Add(Me.Calculate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CylinderWallTemp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CoolantSpeed)
        Me.Controls.Add(Me.CylinderDiameter)
        Me.Controls.Add(Me.CoolantTemp)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CoolantName)
        Me.Controls.Add(Me.MessageWindow)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(555, 655)
        Me.MinimumSize = New System.Drawing.Size(555, 655)
        Me.Name = "Form1"
        Me.Text = "速算 管周り熱伝達 v.1.1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CylinderWallTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CylinderDiameter As System.Windows.Forms.TextBox
    Friend WithEvents TransferC As System.Windows.Forms.TextBox
    Friend WithEvents Calculate As System.Windows.Forms.Button
    Friend WithEvents MessageWindow As System.Windows.Forms.TextBox
    Friend WithEvents CoolantSpeed As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CoolantTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CoolantName As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents inquiry As System.Windows.Forms.LinkLabel
    Friend WithEvents free_consulting As System.Windows.Forms.LinkLabel
    Friend WithEvents buy As System.Windows.Forms.LinkLabel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

End Class
