Partial Class DevForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OUTB7 As System.Windows.Forms.CheckBox
    Friend WithEvents OUTB6 As System.Windows.Forms.CheckBox
    Friend WithEvents OUTB5 As System.Windows.Forms.CheckBox
    Friend WithEvents OUTB4 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OUTB3 As System.Windows.Forms.CheckBox
    Friend WithEvents OUTB2 As System.Windows.Forms.CheckBox
    Friend WithEvents OUTB1 As System.Windows.Forms.CheckBox
    Friend WithEvents OUTB0 As System.Windows.Forms.CheckBox
    Friend WithEvents INST7 As System.Windows.Forms.Label
    Friend WithEvents INST6 As System.Windows.Forms.Label
    Friend WithEvents INST5 As System.Windows.Forms.Label
    Friend WithEvents INST4 As System.Windows.Forms.Label
    Friend WithEvents INST3 As System.Windows.Forms.Label
    Friend WithEvents INST13 As System.Windows.Forms.Label
    Friend WithEvents INST2 As System.Windows.Forms.Label
    Friend WithEvents INST1 As System.Windows.Forms.Label
    Friend WithEvents INST0 As System.Windows.Forms.Label
    Friend WithEvents INST14 As System.Windows.Forms.Label
    Friend WithEvents OUTB9 As System.Windows.Forms.CheckBox
    Friend WithEvents OUTB13 As System.Windows.Forms.CheckBox
    Friend WithEvents OUTB12 As System.Windows.Forms.CheckBox
    Friend WithEvents OUTB15 As System.Windows.Forms.CheckBox
    Friend WithEvents INST15 As System.Windows.Forms.Label
    Friend WithEvents OUTB11 As System.Windows.Forms.CheckBox
    Friend WithEvents OUTB8 As System.Windows.Forms.CheckBox
    Friend WithEvents OUTB10 As System.Windows.Forms.CheckBox
    Friend WithEvents OUTB14 As System.Windows.Forms.CheckBox
    Friend WithEvents INST12 As System.Windows.Forms.Label
    Friend WithEvents INST11 As System.Windows.Forms.Label
    Friend WithEvents INST9 As System.Windows.Forms.Label
    Friend WithEvents INST10 As System.Windows.Forms.Label
    Friend WithEvents INST8 As System.Windows.Forms.Label
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.INST7 = New System.Windows.Forms.Label
        Me.INST6 = New System.Windows.Forms.Label
        Me.INST5 = New System.Windows.Forms.Label
        Me.INST4 = New System.Windows.Forms.Label
        Me.INST3 = New System.Windows.Forms.Label
        Me.INST2 = New System.Windows.Forms.Label
        Me.INST1 = New System.Windows.Forms.Label
        Me.INST0 = New System.Windows.Forms.Label
        Me.OUTB7 = New System.Windows.Forms.CheckBox
        Me.OUTB6 = New System.Windows.Forms.CheckBox
        Me.OUTB5 = New System.Windows.Forms.CheckBox
        Me.OUTB4 = New System.Windows.Forms.CheckBox
        Me.OUTB3 = New System.Windows.Forms.CheckBox
        Me.OUTB2 = New System.Windows.Forms.CheckBox
        Me.OUTB1 = New System.Windows.Forms.CheckBox
        Me.OUTB0 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OUTB9 = New System.Windows.Forms.CheckBox
        Me.OUTB13 = New System.Windows.Forms.CheckBox
        Me.OUTB12 = New System.Windows.Forms.CheckBox
        Me.OUTB15 = New System.Windows.Forms.CheckBox
        Me.OUTB11 = New System.Windows.Forms.CheckBox
        Me.OUTB8 = New System.Windows.Forms.CheckBox
        Me.OUTB10 = New System.Windows.Forms.CheckBox
        Me.OUTB14 = New System.Windows.Forms.CheckBox
        Me.INST12 = New System.Windows.Forms.Label
        Me.INST11 = New System.Windows.Forms.Label
        Me.INST10 = New System.Windows.Forms.Label
        Me.INST9 = New System.Windows.Forms.Label
        Me.INST8 = New System.Windows.Forms.Label
        Me.INST15 = New System.Windows.Forms.Label
        Me.INST14 = New System.Windows.Forms.Label
        Me.INST13 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'INST7
        '
        Me.INST7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST7.Location = New System.Drawing.Point(72, 160)
        Me.INST7.Name = "INST7"
        Me.INST7.Size = New System.Drawing.Size(48, 16)
        Me.INST7.TabIndex = 19
        '
        'INST6
        '
        Me.INST6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST6.Location = New System.Drawing.Point(72, 144)
        Me.INST6.Name = "INST6"
        Me.INST6.Size = New System.Drawing.Size(48, 16)
        Me.INST6.TabIndex = 18
        '
        'INST5
        '
        Me.INST5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST5.Location = New System.Drawing.Point(72, 128)
        Me.INST5.Name = "INST5"
        Me.INST5.Size = New System.Drawing.Size(48, 16)
        Me.INST5.TabIndex = 17
        '
        'INST4
        '
        Me.INST4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST4.Location = New System.Drawing.Point(72, 112)
        Me.INST4.Name = "INST4"
        Me.INST4.Size = New System.Drawing.Size(48, 16)
        Me.INST4.TabIndex = 16
        '
        'INST3
        '
        Me.INST3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST3.Location = New System.Drawing.Point(72, 96)
        Me.INST3.Name = "INST3"
        Me.INST3.Size = New System.Drawing.Size(48, 16)
        Me.INST3.TabIndex = 15
        '
        'INST2
        '
        Me.INST2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST2.Location = New System.Drawing.Point(72, 80)
        Me.INST2.Name = "INST2"
        Me.INST2.Size = New System.Drawing.Size(48, 16)
        Me.INST2.TabIndex = 14
        '
        'INST1
        '
        Me.INST1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST1.Location = New System.Drawing.Point(72, 64)
        Me.INST1.Name = "INST1"
        Me.INST1.Size = New System.Drawing.Size(48, 16)
        Me.INST1.TabIndex = 13
        '
        'INST0
        '
        Me.INST0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST0.Location = New System.Drawing.Point(72, 48)
        Me.INST0.Name = "INST0"
        Me.INST0.Size = New System.Drawing.Size(48, 16)
        Me.INST0.TabIndex = 12
        '
        'OUTB7
        '
        Me.OUTB7.Location = New System.Drawing.Point(24, 160)
        Me.OUTB7.Name = "OUTB7"
        Me.OUTB7.Size = New System.Drawing.Size(32, 16)
        Me.OUTB7.TabIndex = 11
        Me.OUTB7.Text = "7"
        '
        'OUTB6
        '
        Me.OUTB6.Location = New System.Drawing.Point(24, 144)
        Me.OUTB6.Name = "OUTB6"
        Me.OUTB6.Size = New System.Drawing.Size(32, 16)
        Me.OUTB6.TabIndex = 10
        Me.OUTB6.Text = "6"
        '
        'OUTB5
        '
        Me.OUTB5.Location = New System.Drawing.Point(24, 128)
        Me.OUTB5.Name = "OUTB5"
        Me.OUTB5.Size = New System.Drawing.Size(32, 16)
        Me.OUTB5.TabIndex = 9
        Me.OUTB5.Text = "5"
        '
        'OUTB4
        '
        Me.OUTB4.Location = New System.Drawing.Point(24, 112)
        Me.OUTB4.Name = "OUTB4"
        Me.OUTB4.Size = New System.Drawing.Size(32, 16)
        Me.OUTB4.TabIndex = 8
        Me.OUTB4.Text = "4"
        '
        'OUTB3
        '
        Me.OUTB3.Location = New System.Drawing.Point(24, 96)
        Me.OUTB3.Name = "OUTB3"
        Me.OUTB3.Size = New System.Drawing.Size(32, 16)
        Me.OUTB3.TabIndex = 7
        Me.OUTB3.Text = "3"
        '
        'OUTB2
        '
        Me.OUTB2.Location = New System.Drawing.Point(24, 80)
        Me.OUTB2.Name = "OUTB2"
        Me.OUTB2.Size = New System.Drawing.Size(32, 16)
        Me.OUTB2.TabIndex = 6
        Me.OUTB2.Text = "2"
        '
        'OUTB1
        '
        Me.OUTB1.Location = New System.Drawing.Point(24, 64)
        Me.OUTB1.Name = "OUTB1"
        Me.OUTB1.Size = New System.Drawing.Size(32, 16)
        Me.OUTB1.TabIndex = 5
        Me.OUTB1.Text = "1"
        '
        'OUTB0
        '
        Me.OUTB0.Location = New System.Drawing.Point(24, 48)
        Me.OUTB0.Name = "OUTB0"
        Me.OUTB0.Size = New System.Drawing.Size(32, 16)
        Me.OUTB0.TabIndex = 4
        Me.OUTB0.Text = "0"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(80, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Input"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Output"
        '
        'OUTB9
        '
        Me.OUTB9.Location = New System.Drawing.Point(24, 192)
        Me.OUTB9.Name = "OUTB9"
        Me.OUTB9.Size = New System.Drawing.Size(32, 16)
        Me.OUTB9.TabIndex = 21
        Me.OUTB9.Text = "9"
        '
        'OUTB13
        '
        Me.OUTB13.Location = New System.Drawing.Point(24, 256)
        Me.OUTB13.Name = "OUTB13"
        Me.OUTB13.Size = New System.Drawing.Size(40, 16)
        Me.OUTB13.TabIndex = 25
        Me.OUTB13.Text = "13"
        '
        'OUTB12
        '
        Me.OUTB12.Location = New System.Drawing.Point(24, 240)
        Me.OUTB12.Name = "OUTB12"
        Me.OUTB12.Size = New System.Drawing.Size(40, 16)
        Me.OUTB12.TabIndex = 24
        Me.OUTB12.Text = "12"
        '
        'OUTB15
        '
        Me.OUTB15.Location = New System.Drawing.Point(24, 288)
        Me.OUTB15.Name = "OUTB15"
        Me.OUTB15.Size = New System.Drawing.Size(40, 16)
        Me.OUTB15.TabIndex = 27
        Me.OUTB15.Text = "15"
        '
        'OUTB11
        '
        Me.OUTB11.Location = New System.Drawing.Point(24, 224)
        Me.OUTB11.Name = "OUTB11"
        Me.OUTB11.Size = New System.Drawing.Size(40, 16)
        Me.OUTB11.TabIndex = 23
        Me.OUTB11.Text = "11"
        '
        'OUTB8
        '
        Me.OUTB8.Location = New System.Drawing.Point(24, 176)
        Me.OUTB8.Name = "OUTB8"
        Me.OUTB8.Size = New System.Drawing.Size(32, 16)
        Me.OUTB8.TabIndex = 20
        Me.OUTB8.Text = "8"
        '
        'OUTB10
        '
        Me.OUTB10.Location = New System.Drawing.Point(24, 208)
        Me.OUTB10.Name = "OUTB10"
        Me.OUTB10.Size = New System.Drawing.Size(40, 16)
        Me.OUTB10.TabIndex = 22
        Me.OUTB10.Text = "10"
        '
        'OUTB14
        '
        Me.OUTB14.Location = New System.Drawing.Point(24, 272)
        Me.OUTB14.Name = "OUTB14"
        Me.OUTB14.Size = New System.Drawing.Size(40, 16)
        Me.OUTB14.TabIndex = 26
        Me.OUTB14.Text = "14"
        '
        'INST12
        '
        Me.INST12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST12.Location = New System.Drawing.Point(72, 240)
        Me.INST12.Name = "INST12"
        Me.INST12.Size = New System.Drawing.Size(48, 16)
        Me.INST12.TabIndex = 32
        '
        'INST11
        '
        Me.INST11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST11.Location = New System.Drawing.Point(72, 224)
        Me.INST11.Name = "INST11"
        Me.INST11.Size = New System.Drawing.Size(48, 16)
        Me.INST11.TabIndex = 31
        '
        'INST10
        '
        Me.INST10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST10.Location = New System.Drawing.Point(72, 208)
        Me.INST10.Name = "INST10"
        Me.INST10.Size = New System.Drawing.Size(48, 16)
        Me.INST10.TabIndex = 30
        '
        'INST9
        '
        Me.INST9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST9.Location = New System.Drawing.Point(72, 192)
        Me.INST9.Name = "INST9"
        Me.INST9.Size = New System.Drawing.Size(48, 16)
        Me.INST9.TabIndex = 29
        '
        'INST8
        '
        Me.INST8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST8.Location = New System.Drawing.Point(72, 176)
        Me.INST8.Name = "INST8"
        Me.INST8.Size = New System.Drawing.Size(48, 16)
        Me.INST8.TabIndex = 28
        '
        'INST15
        '
        Me.INST15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST15.Location = New System.Drawing.Point(72, 288)
        Me.INST15.Name = "INST15"
        Me.INST15.Size = New System.Drawing.Size(48, 16)
        Me.INST15.TabIndex = 35
        '
        'INST14
        '
        Me.INST14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST14.Location = New System.Drawing.Point(72, 272)
        Me.INST14.Name = "INST14"
        Me.INST14.Size = New System.Drawing.Size(48, 16)
        Me.INST14.TabIndex = 34
        '
        'INST13
        '
        Me.INST13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.INST13.Location = New System.Drawing.Point(72, 256)
        Me.INST13.Name = "INST13"
        Me.INST13.Size = New System.Drawing.Size(48, 16)
        Me.INST13.TabIndex = 33
        '
        'DevForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(144, 318)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.INST12, Me.INST11, Me.INST10, Me.INST9, Me.INST8, Me.INST15, Me.INST14, Me.INST13, Me.OUTB9, Me.OUTB13, Me.OUTB12, Me.OUTB15, Me.OUTB11, Me.OUTB8, Me.OUTB10, Me.OUTB14, Me.INST4, Me.Label1, Me.INST3, Me.OUTB1, Me.INST2, Me.OUTB5, Me.INST1, Me.INST0, Me.OUTB4, Me.OUTB7, Me.INST7, Me.OUTB3, Me.Label2, Me.INST6, Me.OUTB0, Me.OUTB2, Me.INST5, Me.OUTB6})
        Me.Name = "DevForm"
        Me.Text = "DevForm"
        Me.ResumeLayout(False)

    End Sub

End Class
