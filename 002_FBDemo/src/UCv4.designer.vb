<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCv4
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Label34 = New System.Windows.Forms.Label
        Me.pb9 = New System.Windows.Forms.ProgressBar
        Me.pb8 = New System.Windows.Forms.ProgressBar
        Me.pb7 = New System.Windows.Forms.ProgressBar
        Me.pb6 = New System.Windows.Forms.ProgressBar
        Me.pb5 = New System.Windows.Forms.ProgressBar
        Me.pb4 = New System.Windows.Forms.ProgressBar
        Me.pb3 = New System.Windows.Forms.ProgressBar
        Me.pb2 = New System.Windows.Forms.ProgressBar
        Me.pb1 = New System.Windows.Forms.ProgressBar
        Me.pb0 = New System.Windows.Forms.ProgressBar
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.lblai9 = New System.Windows.Forms.Label
        Me.lblai8 = New System.Windows.Forms.Label
        Me.lblai7 = New System.Windows.Forms.Label
        Me.lblai6 = New System.Windows.Forms.Label
        Me.lblai5 = New System.Windows.Forms.Label
        Me.lblai4 = New System.Windows.Forms.Label
        Me.lblai3 = New System.Windows.Forms.Label
        Me.lblai2 = New System.Windows.Forms.Label
        Me.lblai1 = New System.Windows.Forms.Label
        Me.lblai0 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnDO11 = New System.Windows.Forms.Button
        Me.btnDO10 = New System.Windows.Forms.Button
        Me.btnDO09 = New System.Windows.Forms.Button
        Me.btnDO08 = New System.Windows.Forms.Button
        Me.btnDO07 = New System.Windows.Forms.Button
        Me.btnDO06 = New System.Windows.Forms.Button
        Me.btnDO05 = New System.Windows.Forms.Button
        Me.btnDO04 = New System.Windows.Forms.Button
        Me.btnDO03 = New System.Windows.Forms.Button
        Me.btnDO02 = New System.Windows.Forms.Button
        Me.btnDO01 = New System.Windows.Forms.Button
        Me.btnDO00 = New System.Windows.Forms.Button
        Me.tbDO00 = New System.Windows.Forms.TrackBar
        Me.tbDO01 = New System.Windows.Forms.TrackBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.btnDO15 = New System.Windows.Forms.Button
        Me.btnDO14 = New System.Windows.Forms.Button
        Me.btnDO13 = New System.Windows.Forms.Button
        Me.btnDO12 = New System.Windows.Forms.Button
        Me.tbDO02 = New System.Windows.Forms.TrackBar
        Me.tbDO03 = New System.Windows.Forms.TrackBar
        Me.tbDO04 = New System.Windows.Forms.TrackBar
        Me.tbDO05 = New System.Windows.Forms.TrackBar
        Me.tbDO06 = New System.Windows.Forms.TrackBar
        Me.tbDO07 = New System.Windows.Forms.TrackBar
        Me.tbDO08 = New System.Windows.Forms.TrackBar
        Me.tbDO09 = New System.Windows.Forms.TrackBar
        Me.tbDO10 = New System.Windows.Forms.TrackBar
        Me.tbDO11 = New System.Windows.Forms.TrackBar
        Me.tbDO12 = New System.Windows.Forms.TrackBar
        Me.tbDO13 = New System.Windows.Forms.TrackBar
        Me.tbDO14 = New System.Windows.Forms.TrackBar
        Me.tbDO15 = New System.Windows.Forms.TrackBar
        Me.Label29 = New System.Windows.Forms.Label
        Me.pb12 = New System.Windows.Forms.ProgressBar
        Me.pb11 = New System.Windows.Forms.ProgressBar
        Me.pb10 = New System.Windows.Forms.ProgressBar
        Me.lblai12 = New System.Windows.Forms.Label
        Me.lblai11 = New System.Windows.Forms.Label
        Me.lblai10 = New System.Windows.Forms.Label
        CType(Me.tbDO00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDO15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(495, 50)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(122, 13)
        Me.Label34.TabIndex = 101
        Me.Label34.Text = "Pins: Input, Ground, +5v"
        '
        'pb9
        '
        Me.pb9.Location = New System.Drawing.Point(517, 125)
        Me.pb9.Maximum = 1023
        Me.pb9.Name = "pb9"
        Me.pb9.Size = New System.Drawing.Size(100, 13)
        Me.pb9.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb9.TabIndex = 99
        '
        'pb8
        '
        Me.pb8.Location = New System.Drawing.Point(517, 143)
        Me.pb8.Maximum = 1023
        Me.pb8.Name = "pb8"
        Me.pb8.Size = New System.Drawing.Size(100, 13)
        Me.pb8.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb8.TabIndex = 98
        '
        'pb7
        '
        Me.pb7.Location = New System.Drawing.Point(517, 161)
        Me.pb7.Maximum = 1023
        Me.pb7.Name = "pb7"
        Me.pb7.Size = New System.Drawing.Size(100, 13)
        Me.pb7.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb7.TabIndex = 97
        '
        'pb6
        '
        Me.pb6.Location = New System.Drawing.Point(517, 179)
        Me.pb6.Maximum = 1023
        Me.pb6.Name = "pb6"
        Me.pb6.Size = New System.Drawing.Size(100, 13)
        Me.pb6.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb6.TabIndex = 96
        '
        'pb5
        '
        Me.pb5.Location = New System.Drawing.Point(517, 197)
        Me.pb5.Maximum = 1023
        Me.pb5.Name = "pb5"
        Me.pb5.Size = New System.Drawing.Size(100, 13)
        Me.pb5.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb5.TabIndex = 95
        '
        'pb4
        '
        Me.pb4.Location = New System.Drawing.Point(517, 215)
        Me.pb4.Maximum = 1023
        Me.pb4.Name = "pb4"
        Me.pb4.Size = New System.Drawing.Size(100, 13)
        Me.pb4.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb4.TabIndex = 94
        '
        'pb3
        '
        Me.pb3.Location = New System.Drawing.Point(517, 233)
        Me.pb3.Maximum = 1023
        Me.pb3.Name = "pb3"
        Me.pb3.Size = New System.Drawing.Size(100, 13)
        Me.pb3.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb3.TabIndex = 93
        '
        'pb2
        '
        Me.pb2.Location = New System.Drawing.Point(517, 251)
        Me.pb2.Maximum = 1023
        Me.pb2.Name = "pb2"
        Me.pb2.Size = New System.Drawing.Size(100, 13)
        Me.pb2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb2.TabIndex = 92
        '
        'pb1
        '
        Me.pb1.Location = New System.Drawing.Point(517, 269)
        Me.pb1.Maximum = 1023
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(100, 13)
        Me.pb1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb1.TabIndex = 91
        '
        'pb0
        '
        Me.pb0.Location = New System.Drawing.Point(517, 287)
        Me.pb0.Maximum = 1023
        Me.pb0.Name = "pb0"
        Me.pb0.Size = New System.Drawing.Size(100, 13)
        Me.pb0.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb0.TabIndex = 90
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(442, 392)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(92, 13)
        Me.Label33.TabIndex = 89
        Me.Label33.Text = "1023 = 5 volts DC"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(460, 374)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(74, 13)
        Me.Label32.TabIndex = 88
        Me.Label32.Text = "0 = 0 volts DC"
        '
        'lblai9
        '
        Me.lblai9.AutoSize = True
        Me.lblai9.Location = New System.Drawing.Point(444, 125)
        Me.lblai9.Name = "lblai9"
        Me.lblai9.Size = New System.Drawing.Size(22, 13)
        Me.lblai9.TabIndex = 86
        Me.lblai9.Text = "9 ="
        '
        'lblai8
        '
        Me.lblai8.AutoSize = True
        Me.lblai8.Location = New System.Drawing.Point(444, 143)
        Me.lblai8.Name = "lblai8"
        Me.lblai8.Size = New System.Drawing.Size(22, 13)
        Me.lblai8.TabIndex = 85
        Me.lblai8.Text = "8 ="
        '
        'lblai7
        '
        Me.lblai7.AutoSize = True
        Me.lblai7.Location = New System.Drawing.Point(444, 161)
        Me.lblai7.Name = "lblai7"
        Me.lblai7.Size = New System.Drawing.Size(22, 13)
        Me.lblai7.TabIndex = 84
        Me.lblai7.Text = "7 ="
        '
        'lblai6
        '
        Me.lblai6.AutoSize = True
        Me.lblai6.Location = New System.Drawing.Point(444, 179)
        Me.lblai6.Name = "lblai6"
        Me.lblai6.Size = New System.Drawing.Size(22, 13)
        Me.lblai6.TabIndex = 83
        Me.lblai6.Text = "6 ="
        '
        'lblai5
        '
        Me.lblai5.AutoSize = True
        Me.lblai5.Location = New System.Drawing.Point(444, 197)
        Me.lblai5.Name = "lblai5"
        Me.lblai5.Size = New System.Drawing.Size(22, 13)
        Me.lblai5.TabIndex = 82
        Me.lblai5.Text = "5 ="
        '
        'lblai4
        '
        Me.lblai4.AutoSize = True
        Me.lblai4.Location = New System.Drawing.Point(444, 215)
        Me.lblai4.Name = "lblai4"
        Me.lblai4.Size = New System.Drawing.Size(22, 13)
        Me.lblai4.TabIndex = 81
        Me.lblai4.Text = "4 ="
        '
        'lblai3
        '
        Me.lblai3.AutoSize = True
        Me.lblai3.Location = New System.Drawing.Point(444, 233)
        Me.lblai3.Name = "lblai3"
        Me.lblai3.Size = New System.Drawing.Size(22, 13)
        Me.lblai3.TabIndex = 80
        Me.lblai3.Text = "3 ="
        '
        'lblai2
        '
        Me.lblai2.AutoSize = True
        Me.lblai2.Location = New System.Drawing.Point(444, 251)
        Me.lblai2.Name = "lblai2"
        Me.lblai2.Size = New System.Drawing.Size(22, 13)
        Me.lblai2.TabIndex = 79
        Me.lblai2.Text = "2 ="
        '
        'lblai1
        '
        Me.lblai1.AutoSize = True
        Me.lblai1.Location = New System.Drawing.Point(444, 269)
        Me.lblai1.Name = "lblai1"
        Me.lblai1.Size = New System.Drawing.Size(22, 13)
        Me.lblai1.TabIndex = 78
        Me.lblai1.Text = "1 ="
        '
        'lblai0
        '
        Me.lblai0.AutoSize = True
        Me.lblai0.Location = New System.Drawing.Point(444, 287)
        Me.lblai0.Name = "lblai0"
        Me.lblai0.Size = New System.Drawing.Size(22, 13)
        Me.lblai0.TabIndex = 77
        Me.lblai0.Text = "0 ="
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(391, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 13)
        Me.Label20.TabIndex = 76
        Me.Label20.Text = "Analog Inputs:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(2, 295)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(19, 13)
        Me.Label15.TabIndex = 126
        Me.Label15.Text = "11"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(2, 271)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 13)
        Me.Label14.TabIndex = 125
        Me.Label14.Text = "10"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(2, 247)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 13)
        Me.Label13.TabIndex = 124
        Me.Label13.Text = "09"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(2, 223)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 13)
        Me.Label12.TabIndex = 123
        Me.Label12.Text = "08"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(2, 199)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 122
        Me.Label11.Text = "07"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(2, 175)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 13)
        Me.Label10.TabIndex = 121
        Me.Label10.Text = "06"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(2, 151)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 13)
        Me.Label9.TabIndex = 120
        Me.Label9.Text = "05"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(2, 127)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 119
        Me.Label8.Text = "04"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(2, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 118
        Me.Label7.Text = "03"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(2, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 13)
        Me.Label6.TabIndex = 117
        Me.Label6.Text = "02"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(2, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 116
        Me.Label5.Text = "01"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(2, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 115
        Me.Label4.Text = "00"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 114
        Me.Label3.Text = "Digital Outputs:"
        '
        'btnDO11
        '
        Me.btnDO11.BackColor = System.Drawing.Color.Red
        Me.btnDO11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO11.ForeColor = System.Drawing.Color.White
        Me.btnDO11.Location = New System.Drawing.Point(30, 290)
        Me.btnDO11.Name = "btnDO11"
        Me.btnDO11.Size = New System.Drawing.Size(25, 22)
        Me.btnDO11.TabIndex = 113
        Me.btnDO11.TabStop = False
        Me.btnDO11.UseVisualStyleBackColor = False
        '
        'btnDO10
        '
        Me.btnDO10.BackColor = System.Drawing.Color.Red
        Me.btnDO10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO10.ForeColor = System.Drawing.Color.White
        Me.btnDO10.Location = New System.Drawing.Point(30, 266)
        Me.btnDO10.Name = "btnDO10"
        Me.btnDO10.Size = New System.Drawing.Size(25, 22)
        Me.btnDO10.TabIndex = 112
        Me.btnDO10.TabStop = False
        Me.btnDO10.UseVisualStyleBackColor = False
        '
        'btnDO09
        '
        Me.btnDO09.BackColor = System.Drawing.Color.Red
        Me.btnDO09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO09.ForeColor = System.Drawing.Color.White
        Me.btnDO09.Location = New System.Drawing.Point(30, 242)
        Me.btnDO09.Name = "btnDO09"
        Me.btnDO09.Size = New System.Drawing.Size(25, 22)
        Me.btnDO09.TabIndex = 111
        Me.btnDO09.TabStop = False
        Me.btnDO09.UseVisualStyleBackColor = False
        '
        'btnDO08
        '
        Me.btnDO08.BackColor = System.Drawing.Color.Red
        Me.btnDO08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO08.ForeColor = System.Drawing.Color.White
        Me.btnDO08.Location = New System.Drawing.Point(30, 218)
        Me.btnDO08.Name = "btnDO08"
        Me.btnDO08.Size = New System.Drawing.Size(25, 22)
        Me.btnDO08.TabIndex = 110
        Me.btnDO08.TabStop = False
        Me.btnDO08.UseVisualStyleBackColor = False
        '
        'btnDO07
        '
        Me.btnDO07.BackColor = System.Drawing.Color.Red
        Me.btnDO07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO07.ForeColor = System.Drawing.Color.White
        Me.btnDO07.Location = New System.Drawing.Point(30, 194)
        Me.btnDO07.Name = "btnDO07"
        Me.btnDO07.Size = New System.Drawing.Size(25, 22)
        Me.btnDO07.TabIndex = 109
        Me.btnDO07.TabStop = False
        Me.btnDO07.UseVisualStyleBackColor = False
        '
        'btnDO06
        '
        Me.btnDO06.BackColor = System.Drawing.Color.Red
        Me.btnDO06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO06.ForeColor = System.Drawing.Color.White
        Me.btnDO06.Location = New System.Drawing.Point(30, 170)
        Me.btnDO06.Name = "btnDO06"
        Me.btnDO06.Size = New System.Drawing.Size(25, 22)
        Me.btnDO06.TabIndex = 108
        Me.btnDO06.TabStop = False
        Me.btnDO06.UseVisualStyleBackColor = False
        '
        'btnDO05
        '
        Me.btnDO05.BackColor = System.Drawing.Color.Red
        Me.btnDO05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO05.ForeColor = System.Drawing.Color.White
        Me.btnDO05.Location = New System.Drawing.Point(30, 146)
        Me.btnDO05.Name = "btnDO05"
        Me.btnDO05.Size = New System.Drawing.Size(25, 22)
        Me.btnDO05.TabIndex = 107
        Me.btnDO05.TabStop = False
        Me.btnDO05.UseVisualStyleBackColor = False
        '
        'btnDO04
        '
        Me.btnDO04.BackColor = System.Drawing.Color.Red
        Me.btnDO04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO04.ForeColor = System.Drawing.Color.White
        Me.btnDO04.Location = New System.Drawing.Point(30, 122)
        Me.btnDO04.Name = "btnDO04"
        Me.btnDO04.Size = New System.Drawing.Size(25, 22)
        Me.btnDO04.TabIndex = 106
        Me.btnDO04.TabStop = False
        Me.btnDO04.UseVisualStyleBackColor = False
        '
        'btnDO03
        '
        Me.btnDO03.BackColor = System.Drawing.Color.Red
        Me.btnDO03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO03.ForeColor = System.Drawing.Color.White
        Me.btnDO03.Location = New System.Drawing.Point(30, 98)
        Me.btnDO03.Name = "btnDO03"
        Me.btnDO03.Size = New System.Drawing.Size(25, 22)
        Me.btnDO03.TabIndex = 105
        Me.btnDO03.TabStop = False
        Me.btnDO03.UseVisualStyleBackColor = False
        '
        'btnDO02
        '
        Me.btnDO02.BackColor = System.Drawing.Color.Red
        Me.btnDO02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO02.ForeColor = System.Drawing.Color.White
        Me.btnDO02.Location = New System.Drawing.Point(30, 74)
        Me.btnDO02.Name = "btnDO02"
        Me.btnDO02.Size = New System.Drawing.Size(25, 22)
        Me.btnDO02.TabIndex = 104
        Me.btnDO02.TabStop = False
        Me.btnDO02.UseVisualStyleBackColor = False
        '
        'btnDO01
        '
        Me.btnDO01.BackColor = System.Drawing.Color.Red
        Me.btnDO01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO01.ForeColor = System.Drawing.Color.White
        Me.btnDO01.Location = New System.Drawing.Point(30, 50)
        Me.btnDO01.Name = "btnDO01"
        Me.btnDO01.Size = New System.Drawing.Size(25, 22)
        Me.btnDO01.TabIndex = 103
        Me.btnDO01.TabStop = False
        Me.btnDO01.UseVisualStyleBackColor = False
        '
        'btnDO00
        '
        Me.btnDO00.BackColor = System.Drawing.Color.Red
        Me.btnDO00.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO00.ForeColor = System.Drawing.Color.White
        Me.btnDO00.Location = New System.Drawing.Point(30, 26)
        Me.btnDO00.Name = "btnDO00"
        Me.btnDO00.Size = New System.Drawing.Size(25, 22)
        Me.btnDO00.TabIndex = 102
        Me.btnDO00.TabStop = False
        Me.btnDO00.UseVisualStyleBackColor = False
        '
        'tbDO00
        '
        Me.tbDO00.LargeChange = 32
        Me.tbDO00.Location = New System.Drawing.Point(61, 23)
        Me.tbDO00.Maximum = 127
        Me.tbDO00.Minimum = 1
        Me.tbDO00.Name = "tbDO00"
        Me.tbDO00.Size = New System.Drawing.Size(170, 45)
        Me.tbDO00.TabIndex = 127
        Me.tbDO00.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO00.Value = 127
        '
        'tbDO01
        '
        Me.tbDO01.LargeChange = 32
        Me.tbDO01.Location = New System.Drawing.Point(61, 47)
        Me.tbDO01.Maximum = 127
        Me.tbDO01.Minimum = 1
        Me.tbDO01.Name = "tbDO01"
        Me.tbDO01.Size = New System.Drawing.Size(170, 45)
        Me.tbDO01.TabIndex = 128
        Me.tbDO01.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO01.Value = 127
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 391)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 136
        Me.Label1.Text = "15"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 367)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 135
        Me.Label2.Text = "14"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(2, 343)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(19, 13)
        Me.Label16.TabIndex = 134
        Me.Label16.Text = "13"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(2, 319)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 13)
        Me.Label17.TabIndex = 133
        Me.Label17.Text = "12"
        '
        'btnDO15
        '
        Me.btnDO15.BackColor = System.Drawing.Color.Red
        Me.btnDO15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO15.ForeColor = System.Drawing.Color.White
        Me.btnDO15.Location = New System.Drawing.Point(30, 386)
        Me.btnDO15.Name = "btnDO15"
        Me.btnDO15.Size = New System.Drawing.Size(25, 22)
        Me.btnDO15.TabIndex = 132
        Me.btnDO15.TabStop = False
        Me.btnDO15.UseVisualStyleBackColor = False
        '
        'btnDO14
        '
        Me.btnDO14.BackColor = System.Drawing.Color.Red
        Me.btnDO14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO14.ForeColor = System.Drawing.Color.White
        Me.btnDO14.Location = New System.Drawing.Point(30, 362)
        Me.btnDO14.Name = "btnDO14"
        Me.btnDO14.Size = New System.Drawing.Size(25, 22)
        Me.btnDO14.TabIndex = 131
        Me.btnDO14.TabStop = False
        Me.btnDO14.UseVisualStyleBackColor = False
        '
        'btnDO13
        '
        Me.btnDO13.BackColor = System.Drawing.Color.Red
        Me.btnDO13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO13.ForeColor = System.Drawing.Color.White
        Me.btnDO13.Location = New System.Drawing.Point(30, 338)
        Me.btnDO13.Name = "btnDO13"
        Me.btnDO13.Size = New System.Drawing.Size(25, 22)
        Me.btnDO13.TabIndex = 130
        Me.btnDO13.TabStop = False
        Me.btnDO13.UseVisualStyleBackColor = False
        '
        'btnDO12
        '
        Me.btnDO12.BackColor = System.Drawing.Color.Red
        Me.btnDO12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDO12.ForeColor = System.Drawing.Color.White
        Me.btnDO12.Location = New System.Drawing.Point(30, 314)
        Me.btnDO12.Name = "btnDO12"
        Me.btnDO12.Size = New System.Drawing.Size(25, 22)
        Me.btnDO12.TabIndex = 129
        Me.btnDO12.TabStop = False
        Me.btnDO12.UseVisualStyleBackColor = False
        '
        'tbDO02
        '
        Me.tbDO02.LargeChange = 32
        Me.tbDO02.Location = New System.Drawing.Point(61, 71)
        Me.tbDO02.Maximum = 127
        Me.tbDO02.Minimum = 1
        Me.tbDO02.Name = "tbDO02"
        Me.tbDO02.Size = New System.Drawing.Size(170, 45)
        Me.tbDO02.TabIndex = 137
        Me.tbDO02.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO02.Value = 127
        '
        'tbDO03
        '
        Me.tbDO03.LargeChange = 32
        Me.tbDO03.Location = New System.Drawing.Point(61, 95)
        Me.tbDO03.Maximum = 127
        Me.tbDO03.Minimum = 1
        Me.tbDO03.Name = "tbDO03"
        Me.tbDO03.Size = New System.Drawing.Size(170, 45)
        Me.tbDO03.TabIndex = 138
        Me.tbDO03.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO03.Value = 127
        '
        'tbDO04
        '
        Me.tbDO04.LargeChange = 32
        Me.tbDO04.Location = New System.Drawing.Point(61, 119)
        Me.tbDO04.Maximum = 127
        Me.tbDO04.Minimum = 1
        Me.tbDO04.Name = "tbDO04"
        Me.tbDO04.Size = New System.Drawing.Size(170, 45)
        Me.tbDO04.TabIndex = 139
        Me.tbDO04.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO04.Value = 127
        '
        'tbDO05
        '
        Me.tbDO05.LargeChange = 32
        Me.tbDO05.Location = New System.Drawing.Point(61, 143)
        Me.tbDO05.Maximum = 127
        Me.tbDO05.Minimum = 1
        Me.tbDO05.Name = "tbDO05"
        Me.tbDO05.Size = New System.Drawing.Size(170, 45)
        Me.tbDO05.TabIndex = 140
        Me.tbDO05.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO05.Value = 127
        '
        'tbDO06
        '
        Me.tbDO06.LargeChange = 32
        Me.tbDO06.Location = New System.Drawing.Point(61, 167)
        Me.tbDO06.Maximum = 127
        Me.tbDO06.Minimum = 1
        Me.tbDO06.Name = "tbDO06"
        Me.tbDO06.Size = New System.Drawing.Size(170, 45)
        Me.tbDO06.TabIndex = 141
        Me.tbDO06.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO06.Value = 127
        '
        'tbDO07
        '
        Me.tbDO07.LargeChange = 32
        Me.tbDO07.Location = New System.Drawing.Point(61, 191)
        Me.tbDO07.Maximum = 127
        Me.tbDO07.Minimum = 1
        Me.tbDO07.Name = "tbDO07"
        Me.tbDO07.Size = New System.Drawing.Size(170, 45)
        Me.tbDO07.TabIndex = 142
        Me.tbDO07.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO07.Value = 127
        '
        'tbDO08
        '
        Me.tbDO08.LargeChange = 32
        Me.tbDO08.Location = New System.Drawing.Point(61, 215)
        Me.tbDO08.Maximum = 127
        Me.tbDO08.Minimum = 1
        Me.tbDO08.Name = "tbDO08"
        Me.tbDO08.Size = New System.Drawing.Size(170, 45)
        Me.tbDO08.TabIndex = 143
        Me.tbDO08.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO08.Value = 127
        '
        'tbDO09
        '
        Me.tbDO09.LargeChange = 32
        Me.tbDO09.Location = New System.Drawing.Point(61, 239)
        Me.tbDO09.Maximum = 127
        Me.tbDO09.Minimum = 1
        Me.tbDO09.Name = "tbDO09"
        Me.tbDO09.Size = New System.Drawing.Size(170, 45)
        Me.tbDO09.TabIndex = 144
        Me.tbDO09.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO09.Value = 127
        '
        'tbDO10
        '
        Me.tbDO10.LargeChange = 32
        Me.tbDO10.Location = New System.Drawing.Point(61, 263)
        Me.tbDO10.Maximum = 127
        Me.tbDO10.Minimum = 1
        Me.tbDO10.Name = "tbDO10"
        Me.tbDO10.Size = New System.Drawing.Size(170, 45)
        Me.tbDO10.TabIndex = 145
        Me.tbDO10.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO10.Value = 127
        '
        'tbDO11
        '
        Me.tbDO11.LargeChange = 32
        Me.tbDO11.Location = New System.Drawing.Point(61, 287)
        Me.tbDO11.Maximum = 127
        Me.tbDO11.Minimum = 1
        Me.tbDO11.Name = "tbDO11"
        Me.tbDO11.Size = New System.Drawing.Size(170, 45)
        Me.tbDO11.TabIndex = 146
        Me.tbDO11.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO11.Value = 127
        '
        'tbDO12
        '
        Me.tbDO12.LargeChange = 32
        Me.tbDO12.Location = New System.Drawing.Point(61, 311)
        Me.tbDO12.Maximum = 127
        Me.tbDO12.Minimum = 1
        Me.tbDO12.Name = "tbDO12"
        Me.tbDO12.Size = New System.Drawing.Size(170, 45)
        Me.tbDO12.TabIndex = 147
        Me.tbDO12.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO12.Value = 127
        '
        'tbDO13
        '
        Me.tbDO13.LargeChange = 32
        Me.tbDO13.Location = New System.Drawing.Point(61, 335)
        Me.tbDO13.Maximum = 127
        Me.tbDO13.Minimum = 1
        Me.tbDO13.Name = "tbDO13"
        Me.tbDO13.Size = New System.Drawing.Size(170, 45)
        Me.tbDO13.TabIndex = 148
        Me.tbDO13.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO13.Value = 127
        '
        'tbDO14
        '
        Me.tbDO14.LargeChange = 32
        Me.tbDO14.Location = New System.Drawing.Point(61, 359)
        Me.tbDO14.Maximum = 127
        Me.tbDO14.Minimum = 1
        Me.tbDO14.Name = "tbDO14"
        Me.tbDO14.Size = New System.Drawing.Size(170, 45)
        Me.tbDO14.TabIndex = 149
        Me.tbDO14.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO14.Value = 127
        '
        'tbDO15
        '
        Me.tbDO15.LargeChange = 32
        Me.tbDO15.Location = New System.Drawing.Point(61, 383)
        Me.tbDO15.Maximum = 127
        Me.tbDO15.Minimum = 1
        Me.tbDO15.Name = "tbDO15"
        Me.tbDO15.Size = New System.Drawing.Size(170, 45)
        Me.tbDO15.TabIndex = 150
        Me.tbDO15.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDO15.Value = 127
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(441, 356)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(164, 13)
        Me.Label29.TabIndex = 100
        Me.Label29.Text = "The values range from 0 to 1023."
        '
        'pb12
        '
        Me.pb12.Location = New System.Drawing.Point(517, 71)
        Me.pb12.Maximum = 1023
        Me.pb12.Name = "pb12"
        Me.pb12.Size = New System.Drawing.Size(100, 13)
        Me.pb12.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb12.TabIndex = 157
        '
        'pb11
        '
        Me.pb11.Location = New System.Drawing.Point(517, 89)
        Me.pb11.Maximum = 1023
        Me.pb11.Name = "pb11"
        Me.pb11.Size = New System.Drawing.Size(100, 13)
        Me.pb11.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb11.TabIndex = 156
        '
        'pb10
        '
        Me.pb10.Location = New System.Drawing.Point(517, 107)
        Me.pb10.Maximum = 1023
        Me.pb10.Name = "pb10"
        Me.pb10.Size = New System.Drawing.Size(100, 13)
        Me.pb10.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb10.TabIndex = 155
        '
        'lblai12
        '
        Me.lblai12.AutoSize = True
        Me.lblai12.Location = New System.Drawing.Point(438, 71)
        Me.lblai12.Name = "lblai12"
        Me.lblai12.Size = New System.Drawing.Size(28, 13)
        Me.lblai12.TabIndex = 153
        Me.lblai12.Text = "12 ="
        '
        'lblai11
        '
        Me.lblai11.AutoSize = True
        Me.lblai11.Location = New System.Drawing.Point(438, 89)
        Me.lblai11.Name = "lblai11"
        Me.lblai11.Size = New System.Drawing.Size(28, 13)
        Me.lblai11.TabIndex = 152
        Me.lblai11.Text = "11 ="
        '
        'lblai10
        '
        Me.lblai10.AutoSize = True
        Me.lblai10.Location = New System.Drawing.Point(438, 107)
        Me.lblai10.Name = "lblai10"
        Me.lblai10.Size = New System.Drawing.Size(28, 13)
        Me.lblai10.TabIndex = 151
        Me.lblai10.Text = "10 ="
        '
        'UCv4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pb12)
        Me.Controls.Add(Me.pb11)
        Me.Controls.Add(Me.pb10)
        Me.Controls.Add(Me.lblai12)
        Me.Controls.Add(Me.lblai11)
        Me.Controls.Add(Me.lblai10)
        Me.Controls.Add(Me.tbDO15)
        Me.Controls.Add(Me.tbDO14)
        Me.Controls.Add(Me.tbDO13)
        Me.Controls.Add(Me.tbDO12)
        Me.Controls.Add(Me.tbDO11)
        Me.Controls.Add(Me.tbDO10)
        Me.Controls.Add(Me.tbDO09)
        Me.Controls.Add(Me.tbDO08)
        Me.Controls.Add(Me.tbDO07)
        Me.Controls.Add(Me.tbDO06)
        Me.Controls.Add(Me.tbDO05)
        Me.Controls.Add(Me.tbDO04)
        Me.Controls.Add(Me.tbDO03)
        Me.Controls.Add(Me.tbDO02)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.btnDO15)
        Me.Controls.Add(Me.btnDO14)
        Me.Controls.Add(Me.btnDO13)
        Me.Controls.Add(Me.btnDO12)
        Me.Controls.Add(Me.tbDO01)
        Me.Controls.Add(Me.tbDO00)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnDO11)
        Me.Controls.Add(Me.btnDO10)
        Me.Controls.Add(Me.btnDO09)
        Me.Controls.Add(Me.btnDO08)
        Me.Controls.Add(Me.btnDO07)
        Me.Controls.Add(Me.btnDO06)
        Me.Controls.Add(Me.btnDO05)
        Me.Controls.Add(Me.btnDO04)
        Me.Controls.Add(Me.btnDO03)
        Me.Controls.Add(Me.btnDO02)
        Me.Controls.Add(Me.btnDO01)
        Me.Controls.Add(Me.btnDO00)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.pb9)
        Me.Controls.Add(Me.pb8)
        Me.Controls.Add(Me.pb7)
        Me.Controls.Add(Me.pb6)
        Me.Controls.Add(Me.pb5)
        Me.Controls.Add(Me.pb4)
        Me.Controls.Add(Me.pb3)
        Me.Controls.Add(Me.pb2)
        Me.Controls.Add(Me.pb1)
        Me.Controls.Add(Me.pb0)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.lblai9)
        Me.Controls.Add(Me.lblai8)
        Me.Controls.Add(Me.lblai7)
        Me.Controls.Add(Me.lblai6)
        Me.Controls.Add(Me.lblai5)
        Me.Controls.Add(Me.lblai4)
        Me.Controls.Add(Me.lblai3)
        Me.Controls.Add(Me.lblai2)
        Me.Controls.Add(Me.lblai1)
        Me.Controls.Add(Me.lblai0)
        Me.Controls.Add(Me.Label20)
        Me.Name = "UCv4"
        Me.Size = New System.Drawing.Size(634, 410)
        CType(Me.tbDO00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDO15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents pb9 As System.Windows.Forms.ProgressBar
    Friend WithEvents pb8 As System.Windows.Forms.ProgressBar
    Friend WithEvents pb7 As System.Windows.Forms.ProgressBar
    Friend WithEvents pb6 As System.Windows.Forms.ProgressBar
    Friend WithEvents pb5 As System.Windows.Forms.ProgressBar
    Friend WithEvents pb4 As System.Windows.Forms.ProgressBar
    Friend WithEvents pb3 As System.Windows.Forms.ProgressBar
    Friend WithEvents pb2 As System.Windows.Forms.ProgressBar
    Friend WithEvents pb1 As System.Windows.Forms.ProgressBar
    Friend WithEvents pb0 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lblai9 As System.Windows.Forms.Label
    Friend WithEvents lblai8 As System.Windows.Forms.Label
    Friend WithEvents lblai7 As System.Windows.Forms.Label
    Friend WithEvents lblai6 As System.Windows.Forms.Label
    Friend WithEvents lblai5 As System.Windows.Forms.Label
    Friend WithEvents lblai4 As System.Windows.Forms.Label
    Friend WithEvents lblai3 As System.Windows.Forms.Label
    Friend WithEvents lblai2 As System.Windows.Forms.Label
    Friend WithEvents lblai1 As System.Windows.Forms.Label
    Friend WithEvents lblai0 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnDO11 As System.Windows.Forms.Button
    Friend WithEvents btnDO10 As System.Windows.Forms.Button
    Friend WithEvents btnDO09 As System.Windows.Forms.Button
    Friend WithEvents btnDO08 As System.Windows.Forms.Button
    Friend WithEvents btnDO07 As System.Windows.Forms.Button
    Friend WithEvents btnDO06 As System.Windows.Forms.Button
    Friend WithEvents btnDO05 As System.Windows.Forms.Button
    Friend WithEvents btnDO04 As System.Windows.Forms.Button
    Friend WithEvents btnDO03 As System.Windows.Forms.Button
    Friend WithEvents btnDO02 As System.Windows.Forms.Button
    Friend WithEvents btnDO01 As System.Windows.Forms.Button
    Friend WithEvents btnDO00 As System.Windows.Forms.Button
    Friend WithEvents tbDO00 As System.Windows.Forms.TrackBar
    Friend WithEvents tbDO01 As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnDO15 As System.Windows.Forms.Button
    Friend WithEvents btnDO14 As System.Windows.Forms.Button
    Friend WithEvents btnDO13 As System.Windows.Forms.Button
    Friend WithEvents btnDO12 As System.Windows.Forms.Button
    Friend WithEvents tbDO02 As System.Windows.Forms.TrackBar
    Friend WithEvents tbDO03 As System.Windows.Forms.TrackBar
    Friend WithEvents tbDO04 As System.Windows.Forms.TrackBar
    Friend WithEvents tbDO05 As System.Windows.Forms.TrackBar
    Friend WithEvents tbDO06 As System.Windows.Forms.TrackBar
    Friend WithEvents tbDO07 As System.Windows.Forms.TrackBar
    Friend WithEvents tbDO08 As System.Windows.Forms.TrackBar
    Friend WithEvents tbDO09 As System.Windows.Forms.TrackBar
    Friend WithEvents tbDO10 As System.Windows.Forms.TrackBar
    Friend WithEvents tbDO11 As System.Windows.Forms.TrackBar
    Friend WithEvents tbDO12 As System.Windows.Forms.TrackBar
    Friend WithEvents tbDO13 As System.Windows.Forms.TrackBar
    Friend WithEvents tbDO14 As System.Windows.Forms.TrackBar
    Friend WithEvents tbDO15 As System.Windows.Forms.TrackBar
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents pb12 As System.Windows.Forms.ProgressBar
    Friend WithEvents pb11 As System.Windows.Forms.ProgressBar
    Friend WithEvents pb10 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblai12 As System.Windows.Forms.Label
    Friend WithEvents lblai11 As System.Windows.Forms.Label
    Friend WithEvents lblai10 As System.Windows.Forms.Label
End Class
