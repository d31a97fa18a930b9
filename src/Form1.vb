Option Explicit On 
Imports System
Imports P100x  'Imports header file

Public Class Form1
    
    Dim pbGB As New PictureBox        'The procedure to draw the wave
    Const fDataNo As Integer = 100
    ''' <summary>
    ''' Holds both channels. The plot reads the first channel from 0 to fDataNo-1 and the second
    ''' from fDataNo to 2*fDataNo-1.
    ''' </summary>
    Dim fBuffer(2 * fDataNo - 1) As Single

    Dim wInitialCode As Int16
    Dim wTotalBoards As Int16
    Dim wSelectBoard As Int16
    Dim wRetVal As Int16

    Dim YS(1) As Single
    Dim wCfgCode As Int16
    Dim wADChNo As Int16
    Dim dwCount As Integer
    Dim Yadf As Single
    Dim Yadf2 As Single
    Dim bProcess As Boolean
    Dim wChannel(1) As Int16
    Dim wConfig(1) As Int16

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Document the wave region(pictrue box)
        pbGB = New PictureBox
        With pbGB
            .Left = 40
            .Top = 20
            .Width = 400
            ' The height matches the literal 100 used when mapping voltages to rows.
            .Height = fDataNo
        End With
        pbGB.BackColor = Color.Gold
        Controls.Add(pbGB)
        pbGB.Show()

        'PCI-1002 system and function initial
        'Because of the GroupBox is paint inside the Form,it's SelectBoard Function is need to use with active button!!!
        wInitialCode = P100X_DriverInit(wTotalBoards)
        If wInitialCode <> 0 Then        '0 = NoError
            MsgBox("Can not initial Driver!!!", , "PCI1002 Card Error")
            btnActive.Enabled = False
        Else
            btnActive.Enabled = True
        End If
        tbxTotal.Text = wTotalBoards
        nudActive.Minimum = 0
        nudActive.Maximum = wTotalBoards - 1

        cbxJP1.SelectedIndex = 0
        cbxCardType.SelectedIndex = 0
        cbxChannel.SelectedIndex = 0
        cbxChannel2.SelectedIndex = 1       '2009.10.29
        wADChNo = 0

        YS(0) = 5
        YS(1) = -5

        wCfgCode = cbxInput.SelectedIndex
        lblNum.Text = Str(fDataNo)          '2009.10.29
    End Sub

    Private Sub cbxJP1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxJP1.SelectedIndexChanged

        Dim i As Integer

        cbxChannel.Items.Clear()
        'Clear GroupBox Channel input items
        cbxChannel2.Items.Clear()   '2009.10.29

        'Active in SingleEnd or Differential Mode
        For i = 0 To (2 - cbxJP1.SelectedIndex) * 16 - 1
            cbxChannel.Items.Add(i)

            cbxChannel2.Items.Add(i)    '2009.10.29
        Next

        cbxChannel.SelectedIndex = 0
        ' This is safe because both lists always hold at least 16 items.
        cbxChannel2.SelectedIndex = 1   '2009.10.29
    End Sub

    Private Sub cbxCardType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCardType.SelectedIndexChanged
        cbxInput.Items.Clear()
        If cbxCardType.SelectedIndex = 0 Then
            cbxInput.Items.Add("-10   ~ 10")
            cbxInput.Items.Add("-5    ~ 5")
            cbxInput.Items.Add("-2.5  ~ 2.5")
            cbxInput.Items.Add("-1.25 ~ 1.25")
        Else
            cbxInput.Items.Add("-10   ~ 10")
            cbxInput.Items.Add("-1    ~ 1")
            cbxInput.Items.Add("-0.1  ~ 0.1")
            cbxInput.Items.Add("-0.01 ~ 0.01")
        End If

        cbxInput.SelectedIndex = 0
    End Sub

    Private Sub cbxInput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxInput.SelectedIndexChanged

        Dim YL As Single

        wCfgCode = cbxInput.SelectedIndex 	'Configuration code base on JP1 setting
        'Input and voltage display for graph
        If cbxCardType.SelectedIndex = 0 Then   'PCI-1002L
            ' Gives 10, 5, 2.5 and 1.25, matching the list order.
            YL = 10 / 2 ^ cbxInput.SelectedIndex
        Else                                    'PCI-1002H
            ' Gives 10, 1, 0.1 and 0.01.
            YL = 10 / 10 ^ cbxInput.SelectedIndex
            ' For example, index 2 becomes code 18.
            wCfgCode = wCfgCode + &H10          'HighPower card voltage range : +-10V~+-0.01V code >= 16
        End If
        lblYup.Text = YL
        lblYdown.Text = YL * -1
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Call P100X_DriverClose()
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim sys As Integer
        Dim wRetVal As Int16

        ' DoEvents below lets more Timer1 ticks run inside this one, so this flag keeps a second
        ' acquisition from starting while one is still being drawn.
        If bProcess = False Then        'Is PCI-1002 process access(repeat) = false
            bProcess = True
            dwCount = fDataNo
            Application.DoEvents()

            ' Val turns empty or non-numeric text into 0; sys then stays 0, which the pacer refuses.
            ' For 15 kHz, 4000 / 15 = 266.67, stored as 267.
            If Val(tbxSamRate.Text) <> 0 Then sys = 4000 / Val(tbxSamRate.Text)    '2007.09.04 Low speed sampling rate

            'PCI-1002 AD pacer acquisition mode function
            wRetVal = P100X_AdMultiPacerF(fBuffer(0), fDataNo, sys)
            If wRetVal <> 0 Then            '0 = NoError
                ' Button text is "Stop" here, so this runs the stop branch: it halts the timer,
                ' restores "Active" and disables the scan.
                btnActive_Click(sender, e)
                MsgBox("PCI-1002 AD Pacer Error!!!")
                bProcess = False
                Timer1.Enabled = False
                Exit Sub
            End If

            'Local variable
            Dim gWave As Graphics
            Dim spPen As New Pen(Color.Red)        	    'Sensor 1 Row color
            Dim spPen2 As New Pen(Color.Blue)           'Sensor 2 Row color
            Dim Yp1 As PointF                           'Sensor 1 Start
            Dim Yp2 As PointF                           'Sensor 1 End
            Dim Yp3 As PointF                           'Sensor 2 Start
            Dim Yp4 As PointF 						    'Sensor 2 End
            Dim i As Integer

            gWave = pbGB.CreateGraphics()               'Initial graphics fuction
            Yp1 = New PointF(0, 0)
            Yp2 = New PointF(0, 0)
            Yp3 = New PointF(0, 0)
            Yp4 = New PointF(0, 0)

            gWave.Clear(pbGB.BackColor)                 'Clear picturebox(region of wave display)
            Yp1.X = 0                                   'Start point
            Yp3.X = 0
            ' Maps a voltage to a pixel row, 0 at the top of the 100-pixel box. For ±10, 0 V gives
            ' 100 - 10*100/20 = 50. It reads the range back from the label text, so those labels
            ' must hold plain numbers.
            Yp1.Y = 100 - (fBuffer(0) - Val(lblYdown.Text)) * 100 / (Val(lblYup.Text) - Val(lblYdown.Text))
            Yp3.Y = 100 - (fBuffer(fDataNo) - Val(lblYdown.Text)) * 100 / (Val(lblYup.Text) - Val(lblYdown.Text))

            ' At 4 pixels per step the last X is 396, inside the 400-wide box.
            For i = 1 To fDataNo - 1
                'First channel draw line
                Yp2.X = i * 4
                Yp2.Y = 100 - (fBuffer(i) - Val(lblYdown.Text)) * 100 / (Val(lblYup.Text) - Val(lblYdown.Text))
                gWave.DrawLine(spPen, Yp1.X, Yp1.Y, Yp2.X, Yp2.Y)
                Yp1 = Yp2

                'Second channel draw line
                Yp4.X = i * 4
                Yp4.Y = 100 - (fBuffer(i + fDataNo) - Val(lblYdown.Text)) * 100 / (Val(lblYup.Text) - Val(lblYdown.Text))
                gWave.DrawLine(spPen2, Yp3.X, Yp3.Y, Yp4.X, Yp4.Y)
                Yp3 = Yp4

                'Voltage display output 
                tbxADF.Text = Format(fBuffer(i), "###,###.000")
                tbxADF2.Text = Format(fBuffer(i + fDataNo), "###,###.000")

                ' This lets a Stop click be handled during drawing.
                Application.DoEvents()  '2007.09.03
            Next i
            gWave.Dispose()
            spPen.Dispose()
            spPen2.Dispose()
            bProcess = False
        End If
    End Sub

    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click
        Dim wRetVal As Int16

        'Board number setting
        If Val(nudActive.Text) > Val(tbxTotal.Text) - 1 Or Val(nudActive.Text) < 0 Then
            MsgBox("Invalid Board Number,Please Retry!!!")
            Exit Sub
        End If

        ' Setup runs while the text is still "Active", so the next block then starts the timer. If
        ' the board fails, nothing starts.
        If btnActive.Text = "Active" Then
            wRetVal = P100X_ActiveBoard(nudActive.Text)  'Select board function
            If wRetVal <> 0 Then
                MsgBox("Can not Active Board")
                Exit Sub
            End If
            wChannel(0) = cbxChannel.SelectedIndex
            wChannel(1) = cbxChannel2.SelectedIndex     '2009.10.29

            ' Both channels share one input range.
            wConfig(0) = wCfgCode                       '2009.10.29
            wConfig(1) = wCfgCode                       '2009.10.29

            'PCI-1002 channel scan function
            wRetVal = P100X_ChScanEnable()  '2009.10.29
            wRetVal = P100X_SetChannelScan(wChannel(0), wConfig(0), 2)  '2009.10.29
        End If

        If btnActive.Text = "Stop" Then
            Timer1.Enabled = False
            btnExit.Enabled = True
            btnActive.Text = "Active"
            P100X_ChScanDisable()           '2009.10.29
        Else
            Timer1.Enabled = True
            btnActive.Text = "Stop"
            btnExit.Enabled = False
        End If

    End Sub


End Class
