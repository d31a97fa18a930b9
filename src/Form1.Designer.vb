<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container
        Me.lblYdown = New System.Windows.Forms.Label
        Me.lblYup = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblJP1s = New System.Windows.Forms.Label
        Me.lblCardType = New System.Windows.Forms.Label
        Me.lblActive = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.cbxJP1 = New System.Windows.Forms.ComboBox
        Me.cbxCardType = New System.Windows.Forms.ComboBox
        Me.nudActive = New System.Windows.Forms.NumericUpDown
        Me.tbxTotal = New System.Windows.Forms.TextBox
        Me.cbxInput = New System.Windows.Forms.ComboBox
        Me.lblInputRange = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblADF = New System.Windows.Forms.Label
        Me.tbxADF = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbxChannel = New System.Windows.Forms.ComboBox
        Me.btnActive = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbxADF2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbxChannel2 = New System.Windows.Forms.ComboBox
        Me.lblNum = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbxSamRate = New System.Windows.Forms.TextBox
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudActive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblYdown
        '
        Me.lblYdown.AutoSize = True
        Me.lblYdown.Location = New System.Drawing.Point(15, 120)
        Me.lblYdown.Name = "lblYdown"
        Me.lblYdown.Size = New System.Drawing.Size(15, 12)
        Me.lblYdown.TabIndex = 2
        Me.lblYdown.Text = "-0"
        '
        'lblYup
        '
        Me.lblYup.AutoSize = True
        Me.lblYup.Location = New System.Drawing.Point(15, 20)
        Me.lblYup.Name = "lblYup"
        Me.lblYup.Size = New System.Drawing.Size(11, 12)
        Me.lblYup.TabIndex = 1
        Me.lblYup.Text = "0"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.lblJP1s)
        Me.GroupBox2.Controls.Add(Me.lblCardType)
        Me.GroupBox2.Controls.Add(Me.lblActive)
        Me.GroupBox2.Controls.Add(Me.lblTotal)
        Me.GroupBox2.Controls.Add(Me.cbxJP1)
        Me.GroupBox2.Controls.Add(Me.cbxCardType)
        Me.GroupBox2.Controls.Add(Me.nudActive)
        Me.GroupBox2.Controls.Add(Me.tbxTotal)
        Me.GroupBox2.Controls.Add(Me.cbxInput)
        Me.GroupBox2.Controls.Add(Me.lblInputRange)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(212, 142)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Setting"
        '
        'lblJP1s
        '
        Me.lblJP1s.AutoSize = True
        Me.lblJP1s.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblJP1s.Location = New System.Drawing.Point(10, 92)
        Me.lblJP1s.Name = "lblJP1s"
        Me.lblJP1s.Size = New System.Drawing.Size(59, 12)
        Me.lblJP1s.TabIndex = 7
        Me.lblJP1s.Text = "JP 1 Setting"
        '
        'lblCardType
        '
        Me.lblCardType.AutoSize = True
        Me.lblCardType.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblCardType.Location = New System.Drawing.Point(10, 71)
        Me.lblCardType.Name = "lblCardType"
        Me.lblCardType.Size = New System.Drawing.Size(52, 12)
        Me.lblCardType.TabIndex = 6
        Me.lblCardType.Text = "CardType"
        '
        'lblActive
        '
        Me.lblActive.AutoSize = True
        Me.lblActive.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblActive.Location = New System.Drawing.Point(10, 51)
        Me.lblActive.Name = "lblActive"
        Me.lblActive.Size = New System.Drawing.Size(71, 12)
        Me.lblActive.TabIndex = 5
        Me.lblActive.Text = "Active Boards"
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblTotal.Location = New System.Drawing.Point(10, 24)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(65, 12)
        Me.lblTotal.TabIndex = 4
        Me.lblTotal.Text = "Total Boards"
        '
        'cbxJP1
        '
        Me.cbxJP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbxJP1.FormattingEnabled = True
        Me.cbxJP1.Items.AddRange(New Object() {"0:Single-End", "1:Differential"})
        Me.cbxJP1.Location = New System.Drawing.Point(93, 89)
        Me.cbxJP1.Name = "cbxJP1"
        Me.cbxJP1.Size = New System.Drawing.Size(103, 20)
        Me.cbxJP1.TabIndex = 3
        '
        'cbxCardType
        '
        Me.cbxCardType.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbxCardType.FormattingEnabled = True
        Me.cbxCardType.Items.AddRange(New Object() {"0:PCI-1002L", "1:PCI-1002H"})
        Me.cbxCardType.Location = New System.Drawing.Point(93, 68)
        Me.cbxCardType.Name = "cbxCardType"
        Me.cbxCardType.Size = New System.Drawing.Size(103, 20)
        Me.cbxCardType.TabIndex = 2
        '
        'nudActive
        '
        Me.nudActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.nudActive.Location = New System.Drawing.Point(93, 45)
        Me.nudActive.Name = "nudActive"
        Me.nudActive.Size = New System.Drawing.Size(103, 22)
        Me.nudActive.TabIndex = 1
        '
        'tbxTotal
        '
        Me.tbxTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tbxTotal.Location = New System.Drawing.Point(93, 21)
        Me.tbxTotal.Name = "tbxTotal"
        Me.tbxTotal.Size = New System.Drawing.Size(83, 22)
        Me.tbxTotal.TabIndex = 0
        '
        'cbxInput
        '
        Me.cbxInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbxInput.FormattingEnabled = True
        Me.cbxInput.Location = New System.Drawing.Point(93, 110)
        Me.cbxInput.Name = "cbxInput"
        Me.cbxInput.Size = New System.Drawing.Size(103, 20)
        Me.cbxInput.TabIndex = 3
        '
        'lblInputRange
        '
        Me.lblInputRange.AutoSize = True
        Me.lblInputRange.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblInputRange.Location = New System.Drawing.Point(10, 113)
        Me.lblInputRange.Name = "lblInputRange"
        Me.lblInputRange.Size = New System.Drawing.Size(63, 12)
        Me.lblInputRange.TabIndex = 8
        Me.lblInputRange.Text = "Input Range"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Red
        Me.GroupBox3.Controls.Add(Me.lblADF)
        Me.GroupBox3.Controls.Add(Me.tbxADF)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.cbxChannel)
        Me.GroupBox3.Location = New System.Drawing.Point(230, 144)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(134, 69)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "First Channel"
        '
        'lblADF
        '
        Me.lblADF.AutoSize = True
        Me.lblADF.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblADF.Location = New System.Drawing.Point(11, 44)
        Me.lblADF.Name = "lblADF"
        Me.lblADF.Size = New System.Drawing.Size(47, 12)
        Me.lblADF.TabIndex = 10
        Me.lblADF.Text = "AD Float"
        '
        'tbxADF
        '
        Me.tbxADF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tbxADF.Location = New System.Drawing.Point(59, 38)
        Me.tbxADF.Name = "tbxADF"
        Me.tbxADF.Size = New System.Drawing.Size(54, 22)
        Me.tbxADF.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label8.Location = New System.Drawing.Point(10, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 12)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Channel"
        '
        'cbxChannel
        '
        Me.cbxChannel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbxChannel.FormattingEnabled = True
        Me.cbxChannel.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cbxChannel.Location = New System.Drawing.Point(59, 16)
        Me.cbxChannel.Name = "cbxChannel"
        Me.cbxChannel.Size = New System.Drawing.Size(54, 20)
        Me.cbxChannel.TabIndex = 4
        '
        'btnActive
        '
        Me.btnActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnActive.Font = New System.Drawing.Font("PMingLiU", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnActive.Location = New System.Drawing.Point(370, 190)
        Me.btnActive.Name = "btnActive"
        Me.btnActive.Size = New System.Drawing.Size(126, 59)
        Me.btnActive.TabIndex = 4
        Me.btnActive.Text = "Active"
        Me.btnActive.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.Chocolate
        Me.btnExit.Font = New System.Drawing.Font("PMingLiU", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.btnExit.Location = New System.Drawing.Point(368, 255)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(126, 32)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Blue
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.tbxADF2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cbxChannel2)
        Me.GroupBox1.Location = New System.Drawing.Point(230, 219)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(134, 68)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Second Channel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Location = New System.Drawing.Point(9, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 12)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "AD Float"
        '
        'tbxADF2
        '
        Me.tbxADF2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tbxADF2.Location = New System.Drawing.Point(59, 36)
        Me.tbxADF2.Name = "tbxADF2"
        Me.tbxADF2.Size = New System.Drawing.Size(54, 22)
        Me.tbxADF2.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label4.Location = New System.Drawing.Point(9, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 12)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Channel"
        '
        'cbxChannel2
        '
        Me.cbxChannel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbxChannel2.FormattingEnabled = True
        Me.cbxChannel2.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cbxChannel2.Location = New System.Drawing.Point(59, 15)
        Me.cbxChannel2.Name = "cbxChannel2"
        Me.cbxChannel2.Size = New System.Drawing.Size(54, 20)
        Me.cbxChannel2.TabIndex = 4
        '
        'lblNum
        '
        Me.lblNum.AutoSize = True
        Me.lblNum.Location = New System.Drawing.Point(459, 129)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.Size = New System.Drawing.Size(28, 12)
        Me.lblNum.TabIndex = 7
        Me.lblNum.Text = "Num"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Gray
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.tbxSamRate)
        Me.GroupBox4.Location = New System.Drawing.Point(370, 144)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(123, 38)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sampling Rate"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(58, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 12)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "(KHz)"
        '
        'tbxSamRate
        '
        Me.tbxSamRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tbxSamRate.Location = New System.Drawing.Point(8, 11)
        Me.tbxSamRate.Name = "tbxSamRate"
        Me.tbxSamRate.Size = New System.Drawing.Size(44, 22)
        Me.tbxSamRate.TabIndex = 13
        Me.tbxSamRate.Text = "15"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSeaGreen
        Me.ClientSize = New System.Drawing.Size(505, 296)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.lblNum)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblYdown)
        Me.Controls.Add(Me.btnActive)
        Me.Controls.Add(Me.lblYup)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "Form1"
        Me.Text = "Channel Scan For Pacer(Low Speed)"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.SystemColors.Info
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nudActive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblYdown As System.Windows.Forms.Label
    Friend WithEvents lblYup As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxJP1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbxCardType As System.Windows.Forms.ComboBox
    Friend WithEvents nudActive As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbxTotal As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxChannel As System.Windows.Forms.ComboBox
    Friend WithEvents cbxInput As System.Windows.Forms.ComboBox
    Friend WithEvents lblJP1s As System.Windows.Forms.Label
    Friend WithEvents lblCardType As System.Windows.Forms.Label
    Friend WithEvents lblActive As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblADF As System.Windows.Forms.Label
    Friend WithEvents tbxADF As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblInputRange As System.Windows.Forms.Label
    Friend WithEvents btnActive As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbxChannel2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxADF2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbxSamRate As System.Windows.Forms.TextBox

End Class
