<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form reference to dispose has been added by the designer
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requiered by the Design
    Private components As System.ComponentModel.IContainer

    'Note: the procedure below is needed by the design changer.
    'It can be changed by using the design changer.
    'Do not change it with the source codeing!
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtACWood = New System.Windows.Forms.TextBox
        Me.txtADWood = New System.Windows.Forms.TextBox
        Me.lblAmountDesired = New System.Windows.Forms.Label
        Me.lblAmountCurrent = New System.Windows.Forms.Label
        Me.btnCalculate = New System.Windows.Forms.Button
        Me.lblTimeCalculated = New System.Windows.Forms.Label
        Me.mtxtTimeCurrentHH = New System.Windows.Forms.MaskedTextBox
        Me.mtxtTimeCurrentMM = New System.Windows.Forms.MaskedTextBox
        Me.lblkolon = New System.Windows.Forms.Label
        Me.txtTimeCalculated = New System.Windows.Forms.TextBox
        Me.btnTimeCurrent = New System.Windows.Forms.Button
        Me.lblAmountPH = New System.Windows.Forms.Label
        Me.txtAPHWood = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAPHMud = New System.Windows.Forms.TextBox
        Me.txtADMud = New System.Windows.Forms.TextBox
        Me.txtACMud = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtAPHIron = New System.Windows.Forms.TextBox
        Me.txtADIron = New System.Windows.Forms.TextBox
        Me.txtACIron = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAPHWeat = New System.Windows.Forms.TextBox
        Me.txtADWeat = New System.Windows.Forms.TextBox
        Me.txtACWeat = New System.Windows.Forms.TextBox
        Me.btnAlarm = New System.Windows.Forms.Button
        Me.Alarmtimer = New System.Windows.Forms.Timer(Me.components)
        Me.PlaysoundTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblType = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtACWood
        '
        Me.txtACWood.Location = New System.Drawing.Point(116, 65)
        Me.txtACWood.Name = "txtACWood"
        Me.txtACWood.Size = New System.Drawing.Size(68, 20)
        Me.txtACWood.TabIndex = 2
        '
        'txtADWood
        '
        Me.txtADWood.Location = New System.Drawing.Point(116, 117)
        Me.txtADWood.Name = "txtADWood"
        Me.txtADWood.Size = New System.Drawing.Size(68, 20)
        Me.txtADWood.TabIndex = 10
        '
        'lblAmountDesired
        '
        Me.lblAmountDesired.AutoSize = True
        Me.lblAmountDesired.Location = New System.Drawing.Point(9, 119)
        Me.lblAmountDesired.Name = "lblAmountDesired"
        Me.lblAmountDesired.Size = New System.Drawing.Size(88, 13)
        Me.lblAmountDesired.TabIndex = 4
        Me.lblAmountDesired.Text = "Desired Amount :"
        '
        'lblAmountCurrent
        '
        Me.lblAmountCurrent.AutoSize = True
        Me.lblAmountCurrent.Location = New System.Drawing.Point(9, 67)
        Me.lblAmountCurrent.Name = "lblAmountCurrent"
        Me.lblAmountCurrent.Size = New System.Drawing.Size(86, 13)
        Me.lblAmountCurrent.TabIndex = 5
        Me.lblAmountCurrent.Text = "Current Amount :"
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(116, 143)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(85, 40)
        Me.btnCalculate.TabIndex = 14
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'lblTimeCalculated
        '
        Me.lblTimeCalculated.AutoSize = True
        Me.lblTimeCalculated.Location = New System.Drawing.Point(9, 194)
        Me.lblTimeCalculated.Name = "lblTimeCalculated"
        Me.lblTimeCalculated.Size = New System.Drawing.Size(70, 13)
        Me.lblTimeCalculated.TabIndex = 7
        Me.lblTimeCalculated.Text = "Finnished at :"
        '
        'mtxtTimeCurrentHH
        '
        Me.mtxtTimeCurrentHH.BeepOnError = True
        Me.mtxtTimeCurrentHH.Location = New System.Drawing.Point(116, 15)
        Me.mtxtTimeCurrentHH.Name = "mtxtTimeCurrentHH"
        Me.mtxtTimeCurrentHH.Size = New System.Drawing.Size(25, 20)
        Me.mtxtTimeCurrentHH.TabIndex = 28
        '
        'mtxtTimeCurrentMM
        '
        Me.mtxtTimeCurrentMM.Location = New System.Drawing.Point(159, 15)
        Me.mtxtTimeCurrentMM.Name = "mtxtTimeCurrentMM"
        Me.mtxtTimeCurrentMM.Size = New System.Drawing.Size(25, 20)
        Me.mtxtTimeCurrentMM.TabIndex = 28
        '
        'lblkolon
        '
        Me.lblkolon.AutoSize = True
        Me.lblkolon.Location = New System.Drawing.Point(143, 18)
        Me.lblkolon.Name = "lblkolon"
        Me.lblkolon.Size = New System.Drawing.Size(10, 13)
        Me.lblkolon.TabIndex = 10
        Me.lblkolon.Text = ":"
        '
        'txtTimeCalculated
        '
        Me.txtTimeCalculated.Location = New System.Drawing.Point(116, 192)
        Me.txtTimeCalculated.Name = "txtTimeCalculated"
        Me.txtTimeCalculated.Size = New System.Drawing.Size(85, 20)
        Me.txtTimeCalculated.TabIndex = 28
        '
        'btnTimeCurrent
        '
        Me.btnTimeCurrent.Location = New System.Drawing.Point(12, 12)
        Me.btnTimeCurrent.Name = "btnTimeCurrent"
        Me.btnTimeCurrent.Size = New System.Drawing.Size(85, 23)
        Me.btnTimeCurrent.TabIndex = 1
        Me.btnTimeCurrent.Text = "Current Time :"
        Me.btnTimeCurrent.UseVisualStyleBackColor = True
        '
        'lblAmountPH
        '
        Me.lblAmountPH.AutoSize = True
        Me.lblAmountPH.Location = New System.Drawing.Point(9, 94)
        Me.lblAmountPH.Name = "lblAmountPH"
        Me.lblAmountPH.Size = New System.Drawing.Size(104, 13)
        Me.lblAmountPH.TabIndex = 14
        Me.lblAmountPH.Text = "Produced Per Hour :"
        '
        'txtAPHWood
        '
        Me.txtAPHWood.Location = New System.Drawing.Point(116, 91)
        Me.txtAPHWood.Name = "txtAPHWood"
        Me.txtAPHWood.Size = New System.Drawing.Size(68, 20)
        Me.txtAPHWood.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(113, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Wood"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(187, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Mud"
        '
        'txtAPHMud
        '
        Me.txtAPHMud.Location = New System.Drawing.Point(190, 91)
        Me.txtAPHMud.Name = "txtAPHMud"
        Me.txtAPHMud.Size = New System.Drawing.Size(68, 20)
        Me.txtAPHMud.TabIndex = 7
        '
        'txtADMud
        '
        Me.txtADMud.Location = New System.Drawing.Point(190, 117)
        Me.txtADMud.Name = "txtADMud"
        Me.txtADMud.Size = New System.Drawing.Size(68, 20)
        Me.txtADMud.TabIndex = 11
        '
        'txtACMud
        '
        Me.txtACMud.Location = New System.Drawing.Point(190, 65)
        Me.txtACMud.Name = "txtACMud"
        Me.txtACMud.Size = New System.Drawing.Size(68, 20)
        Me.txtACMud.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(261, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Iron"
        '
        'txtAPHIron
        '
        Me.txtAPHIron.Location = New System.Drawing.Point(264, 90)
        Me.txtAPHIron.Name = "txtAPHIron"
        Me.txtAPHIron.Size = New System.Drawing.Size(68, 20)
        Me.txtAPHIron.TabIndex = 8
        '
        'txtADIron
        '
        Me.txtADIron.Location = New System.Drawing.Point(264, 116)
        Me.txtADIron.Name = "txtADIron"
        Me.txtADIron.Size = New System.Drawing.Size(68, 20)
        Me.txtADIron.TabIndex = 12
        '
        'txtACIron
        '
        Me.txtACIron.Location = New System.Drawing.Point(264, 64)
        Me.txtACIron.Name = "txtACIron"
        Me.txtACIron.Size = New System.Drawing.Size(68, 20)
        Me.txtACIron.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(335, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Weat"
        '
        'txtAPHWeat
        '
        Me.txtAPHWeat.Location = New System.Drawing.Point(338, 90)
        Me.txtAPHWeat.Name = "txtAPHWeat"
        Me.txtAPHWeat.Size = New System.Drawing.Size(68, 20)
        Me.txtAPHWeat.TabIndex = 9
        '
        'txtADWeat
        '
        Me.txtADWeat.Location = New System.Drawing.Point(338, 116)
        Me.txtADWeat.Name = "txtADWeat"
        Me.txtADWeat.Size = New System.Drawing.Size(68, 20)
        Me.txtADWeat.TabIndex = 13
        '
        'txtACWeat
        '
        Me.txtACWeat.Location = New System.Drawing.Point(338, 64)
        Me.txtACWeat.Name = "txtACWeat"
        Me.txtACWeat.Size = New System.Drawing.Size(68, 20)
        Me.txtACWeat.TabIndex = 5
        '
        'btnAlarm
        '
        Me.btnAlarm.Location = New System.Drawing.Point(264, 181)
        Me.btnAlarm.Name = "btnAlarm"
        Me.btnAlarm.Size = New System.Drawing.Size(149, 31)
        Me.btnAlarm.TabIndex = 29
        Me.btnAlarm.Text = "Tell me when!"
        Me.btnAlarm.UseVisualStyleBackColor = True
        '
        'Alarmtimer
        '
        Me.Alarmtimer.Interval = 5000
        '
        'PlaysoundTimer
        '
        Me.PlaysoundTimer.Interval = 1500
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Location = New System.Drawing.Point(207, 194)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(0, 13)
        Me.lblType.TabIndex = 30
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 218)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.btnAlarm)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtAPHWeat)
        Me.Controls.Add(Me.txtADWeat)
        Me.Controls.Add(Me.txtACWeat)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtAPHIron)
        Me.Controls.Add(Me.txtADIron)
        Me.Controls.Add(Me.txtACIron)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtAPHMud)
        Me.Controls.Add(Me.txtADMud)
        Me.Controls.Add(Me.txtACMud)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblAmountPH)
        Me.Controls.Add(Me.txtAPHWood)
        Me.Controls.Add(Me.btnTimeCurrent)
        Me.Controls.Add(Me.txtTimeCalculated)
        Me.Controls.Add(Me.lblkolon)
        Me.Controls.Add(Me.mtxtTimeCurrentMM)
        Me.Controls.Add(Me.mtxtTimeCurrentHH)
        Me.Controls.Add(Me.lblTimeCalculated)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.lblAmountCurrent)
        Me.Controls.Add(Me.lblAmountDesired)
        Me.Controls.Add(Me.txtADWood)
        Me.Controls.Add(Me.txtACWood)
        Me.Name = "Form1"
        Me.Text = "Galtavio's Time Calculator v2.3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtACWood As System.Windows.Forms.TextBox
    Friend WithEvents txtADWood As System.Windows.Forms.TextBox
    Friend WithEvents lblAmountDesired As System.Windows.Forms.Label
    Friend WithEvents lblAmountCurrent As System.Windows.Forms.Label
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents lblTimeCalculated As System.Windows.Forms.Label
    Friend WithEvents mtxtTimeCurrentHH As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtxtTimeCurrentMM As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblkolon As System.Windows.Forms.Label
    Friend WithEvents txtTimeCalculated As System.Windows.Forms.TextBox
    Friend WithEvents btnTimeCurrent As System.Windows.Forms.Button
    Friend WithEvents lblAmountPH As System.Windows.Forms.Label
    Friend WithEvents txtAPHWood As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAPHMud As System.Windows.Forms.TextBox
    Friend WithEvents txtADMud As System.Windows.Forms.TextBox
    Friend WithEvents txtACMud As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAPHIron As System.Windows.Forms.TextBox
    Friend WithEvents txtADIron As System.Windows.Forms.TextBox
    Friend WithEvents txtACIron As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAPHWeat As System.Windows.Forms.TextBox
    Friend WithEvents txtADWeat As System.Windows.Forms.TextBox
    Friend WithEvents txtACWeat As System.Windows.Forms.TextBox
    Friend WithEvents btnAlarm As System.Windows.Forms.Button
    Friend WithEvents Alarmtimer As System.Windows.Forms.Timer
    Friend WithEvents PlaysoundTimer As System.Windows.Forms.Timer
    Friend WithEvents lblType As System.Windows.Forms.Label

End Class
