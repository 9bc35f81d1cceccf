' Shows one TUSBKINS device in a window: SetId reads its type and current state, and the timer
' then polls the 16 inputs every 100 ms. Each of the 16 output check boxes maps to one bit of
' OUTStatus, and any change rewrites the whole output word to the device. DevForm_Load fills the
' OUTB and INST arrays, so SetId must be called after the form has loaded. While TUSBKINS_Chk
' reports an error, the timer hides the form instead of polling.
Imports TUSBKINSDNET.TUSBKINS

Public Class DevForm

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加

    End Sub

    ''' <summary>
    ''' Set once by SetId and used by every later read, write and check call.
    ''' </summary>
    Private DevId As Integer
    ''' <summary>
    ''' Index n is check box OUTBn and drives output bit n, where bit n has the value 2^n.
    ''' </summary>
    Private OUTB() As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Index n shows the state of input bit n.
    ''' </summary>
    Private INST() As System.Windows.Forms.Label
    ''' <summary>
    ''' The last output word read from or written to the device; the check box handlers change it
    ''' one bit at a time.
    ''' </summary>
    Private OUTStatus As Integer
    '指定されたIDのデバイスの設定を行う
    Public Sub SetId(ByVal Id As Short)
        ' Stops and closes the form on the first driver error, before the timer is started.
        Dim Io As Byte, IoType As Byte
        Dim Bit As Integer, Data As Integer
        Dim ErrCode As Integer

        DevId = Id

        'IoTypeの取得
        ErrCode = TUSBKINS_Type(DevId, IoType)
        If ErrCode Then
            TUSBKINS_ErrorDisp(ErrCode)
            Me.Close()
            Exit Sub
        End If
        ' Any IoType outside 0 to 5 leaves the caption as it was.
        Select Case (IoType) 'IO タイプ
            Case 0  'TUSB-INS4/4
                Me.Text = "ID = " & DevId & "  TUSB-INS4/4"
            Case 1  'TUSB-KINS08O
                Me.Text = "ID = " & DevId & "  TUSB-KINS08O"
            Case 2  'TUSB-KINS08I
                Me.Text = "ID = " & DevId & "  TUSB-KINS08I"
            Case 3  'TUSB-KINS8/8
                Me.Text = "ID = " & DevId & "  TUSB-KINS8/8"
            Case 4  'TUSB-KINS16O
                Me.Text = "ID = " & DevId & "  TUSB-KINS16O"
            Case 5  'TUSB-KINS16I
                Me.Text = "ID = " & DevId & "  TUSB-KINS16I"
        End Select

        'データのリード
        ErrCode = TUSBKINS_Read(DevId, Data, OUTStatus)
        If ErrCode Then
            TUSBKINS_ErrorDisp(ErrCode)
            Me.Close()
            Exit Sub
        End If
        'データの表示（初期設定)
        Bit = 1
        ' All 16 bits are shown whatever IoType is; for example, OUTStatus = 5 checks OUTB0 and
        ' OUTB2.
        For Io = 0 To 15
            ' A nonzero masked value converts to True. Changing Checked fires OUTB_Changed, which
            ' writes OUTStatus back unchanged because that bit already matches.
            OUTB(Io).Checked = OUTStatus And Bit
            Bit = Bit * 2
        Next Io

        'I/O ステータスの表示
        IoCheck()

        'タイマー間隔の設定
        Timer1.Interval = 100
        '時間で採取を開始
        Timer1.Enabled = True


    End Sub

    Private Sub DevForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The arrays exist only after Load, so OUTB_Changed and IoCheck rely on this running
        ' first.
        Me.OUTB = New CheckBox() {OUTB0, OUTB1, OUTB2, OUTB3, OUTB4, OUTB5, OUTB6, OUTB7, OUTB8, OUTB9, OUTB10, OUTB11, OUTB12, OUTB13, OUTB14, OUTB15}
        Me.INST = New Label() {INST0, INST1, INST2, INST3, INST4, INST5, INST6, INST7, INST8, INST9, INST10, INST11, INST12, INST13, INST14, INST15}

    End Sub
    '入力ステータスをチェック
    Private Sub IoCheck()
        ' Reads only the input word and marks each of the 16 labels "On" or "Off".
        Dim I As Short, Mask As Integer, Data As Integer
        Dim ErrCode As Short

        ' Nothing is passed because only the input data is needed here.
        ErrCode = TUSBKINS_Read(DevId, Data, Nothing)
        ' On a failed read the labels keep their last values; Timer1 waits while the box is open.
        If ErrCode Then
            Timer1.Enabled = False
            TUSBKINS_ErrorDisp(ErrCode)
            Timer1.Enabled = True
            Exit Sub
        End If
        ' Mask doubles each pass, from 1 up to 32768 on bit 15.
        Mask = 1
        For I = 0 To 15
            If (Data And Mask) Then
                INST(I).Text = "On"
            Else
                INST(I).Text = "Off"
            End If
            Mask = Mask * 2
        Next I
    End Sub
    'OUTBnがクリックされた時点で出力データを作成し、書き込む
    Private Sub OUTB_Changed(ByVal index As Integer)
        Dim Mask As Integer
        Dim ErrCode As Short

        ' 2 ^ yields a Double that is converted to Integer; index 3 gives 8.
        Mask = 2 ^ index
        If (OUTB(index).Checked) Then
            ' Only this bit changes, so the other 15 outputs keep their states.
            OUTStatus = OUTStatus Or Mask
        Else
            OUTStatus = OUTStatus And (Not Mask)
        End If

        ' The full 16-bit word is written, not a single bit; on failure OUTStatus keeps the new
        ' value anyway.
        ErrCode = TUSBKINS_Write(DevId, OUTStatus)
        If (ErrCode) Then TUSBKINS_ErrorDisp(ErrCode)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ErrCode As Short
        'ドライバが占有されているかチェック
        ErrCode = TUSBKINS_Chk(DevId)
        '占有されていれば、非表示にする
        If ErrCode Then
            ' The timer stays enabled, so checks go on while the form is hidden, but it is not
            ' shown again here.
            Me.Hide()
        Else
            IoCheck()
        End If

    End Sub

    ''' <summary>
    ''' Each of these 16 handlers only passes its own bit number to OUTB_Changed.
    ''' </summary>
    Private Sub OUTB0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB0.CheckedChanged
        OUTB_Changed(0)
    End Sub

    Private Sub OUTB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB1.CheckedChanged
        OUTB_Changed(1)
    End Sub

    Private Sub OUTB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB2.CheckedChanged
        OUTB_Changed(2)
    End Sub

    Private Sub OUTB3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB3.CheckedChanged
        OUTB_Changed(3)
    End Sub

    Private Sub OUTB4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB4.CheckedChanged
        OUTB_Changed(4)
    End Sub

    Private Sub OUTB5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB5.CheckedChanged
        OUTB_Changed(5)
    End Sub

    Private Sub OUTB6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB6.CheckedChanged
        OUTB_Changed(6)
    End Sub

    Private Sub OUTB7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB7.CheckedChanged
        OUTB_Changed(7)
    End Sub

    Private Sub OUTB8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB8.CheckedChanged
        OUTB_Changed(8)
    End Sub

    Private Sub OUTB9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB9.CheckedChanged
        OUTB_Changed(9)
    End Sub

    Private Sub OUTB10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB10.CheckedChanged
        OUTB_Changed(10)
    End Sub

    Private Sub OUTB11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB11.CheckedChanged
        OUTB_Changed(11)
    End Sub

    Private Sub OUTB12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB12.CheckedChanged
        OUTB_Changed(12)
    End Sub

    Private Sub OUTB13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB13.CheckedChanged
        OUTB_Changed(13)
    End Sub

    Private Sub OUTB14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB14.CheckedChanged
        OUTB_Changed(14)
    End Sub

    Private Sub OUTB15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTB15.CheckedChanged
        OUTB_Changed(15)
    End Sub

End Class
