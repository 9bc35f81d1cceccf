Imports TUSBKINSDNET.TUSBKINS

' One test a job of the program, through DevForm, the start and the driver stand-in.
Public Class JobTests

    ' Runs Action, closes the message box that it shows and gives back the box's text.
    Private Function BoxText(ByVal Action As Action) As String
        Dim Text As String = Nothing
        ' The timer ticks on the UI thread, so it can fire only while Action is stuck in the
        ' message box's modal loop or in DoEvents; 50 ms gives the box time to open.
        Dim Closer As New Timer With {.Interval = 50}
        AddHandler Closer.Tick, Sub()
                                    For Each Box As Form In Application.OpenForms
                                        If Box.GetType().Name = "MessageBoxForm" Then
                                            ' The box's text is read from its non-public
                                            ' msgbox_text field by reflection, because the box
                                            ' offers no public way to get it.
                                            Text = Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box)
                                            Box.Close()
                                            ' Only the first box found is closed on a tick, so
                                            ' each box is captured in turn.
                                            Exit For
                                        End If
                                    Next
                                End Sub
        Closer.Start()
        Action()
        ' Disposing right after Action returns stops a later, unrelated box from being closed;
        ' Text stays Nothing if no box appeared.
        Closer.Dispose()
        Return Text
    End Function

    ''' <summary>
    ''' The outputs are written before the form exists, so SetId reads them as the unit's starting
    ''' state.
    ''' </summary>
    Private Function Open(ByVal Id As Short, ByVal Outputs As Integer) As DevForm
        TUSBKINS_Load()
        TUSBKINS_Write(Id, Outputs)
        Open = New DevForm
        Open.Show()
        Open.SetId(Id)
    End Function

    ''' <summary>
    ''' The function's own return value receives the output word, and the input word is thrown away.
    ''' </summary>
    Private Function Outputs(ByVal Id As Short) As Integer
        Dim InData As Integer
        TUSBKINS_Read(Id, InData, Outputs)
    End Function

    ''' <summary>
    ''' Runs the message loop for Ms milliseconds so the form's timer can tick; the short sleep
    ''' keeps the loop from spinning.
    ''' </summary>
    Private Sub Pump(ByVal Ms As Integer)
        Dim Until As Date = Now.AddMilliseconds(Ms)
        Do While Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    <Fact> Sub StartWithoutUnitShowsMessageAndEnds()
        TUSBKINS_Load()
        ' No unit 7 is open, so SetId reports it and closes the form; Main then unloads, so Chk
        ' answers 2.
        Assert.Equal("デバイスが見つかりませんでした", BoxText(Sub() Program.Main({"7"})))
        Assert.Equal(2S, TUSBKINS_Chk(0))
    End Sub

    <Fact> Sub OpenShowsModelOutputsAndInputs()
        Dim Form = Open(3, &H8005)
        Assert.Equal("ID = 3  TUSB-KINS8/8", Form.Text)
        For I = 0 To 15
            ' &H8005 sets bits 0, 2 and 15, so only switches 0, 2 and 15 are checked and only
            ' inputs 0, 2 and 15 read On.
            Dim IsOn = (&H8005 And (1 << I)) <> 0
            Assert.Equal(IsOn, CType(Form.Controls("OUTB" & I), CheckBox).Checked)
            Assert.Equal(If(IsOn, "On", "Off"), Form.Controls("INST" & I).Text)
        Next
        Form.Close()
    End Sub

    <Fact> Sub SwitchWritesWholeWordWithOneBitChanged()
        Dim Form = Open(1, &H11)
        ' &H11 has bits 0 and 4; setting bit 5 gives &H31, and clearing bit 0 then gives &H30.
        Form.OUTB5.Checked = True
        Assert.Equal(&H31, Outputs(1))
        Form.OUTB0.Checked = False
        Assert.Equal(&H30, Outputs(1))
        Form.Close()
    End Sub

    <Fact> Sub InputsFollowTheUnitEveryTick()
        Dim Form = Open(2, 0)
        Form.OUTB7.Checked = True
        ' A switch does not refresh the inputs at once; they change only on a later timer tick.
        Assert.Equal("Off", Form.INST7.Text)
        Pump(300)
        Assert.Equal("On", Form.INST7.Text)
        ' A failed read shows its error and keeps the last inputs.
        TUSBKINS_Unload()
        ' IoCheck is not public, so it is reached by reflection to run one read after the driver
        ' is gone.
        Dim IoCheck = GetType(DevForm).GetMethod("IoCheck", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Assert.Equal("ドライバが初期化されていません", BoxText(Sub() IoCheck.Invoke(Form, Nothing)))
        Assert.Equal("On", Form.INST7.Text)
        Form.Close()
    End Sub

    <Fact> Sub WindowHidesWhenDriverIsGone()
        Dim Form = Open(4, 0)
        TUSBKINS_Unload()
        Pump(300)
        ' With the driver unloaded, a tick fails and hides the window.
        Assert.False(Form.Visible)
        Form.Close()
    End Sub

    <Fact> Sub ErrorCodesShowTheirMessages()
        Assert.Equal("正常に終了しました", BoxText(Sub() TUSBKINS_ErrorDisp(0)))
        Assert.Equal("ドライバが初期化されていません", BoxText(Sub() TUSBKINS_ErrorDisp(2)))
        Assert.Equal("デバイスが見つかりませんでした", BoxText(Sub() TUSBKINS_ErrorDisp(6)))
        Assert.Equal("パラメータエラー", BoxText(Sub() TUSBKINS_ErrorDisp(8)))
        Assert.Equal("USB通信エラー", BoxText(Sub() TUSBKINS_ErrorDisp(9)))
        ' Code 1 has no message of its own and falls to the unknown-error text.
        Assert.Equal("不明なエラーです", BoxText(Sub() TUSBKINS_ErrorDisp(1)))
    End Sub
End Class
