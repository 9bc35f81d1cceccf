Imports TUSBKINSDNET.TUSBKINS

Module Program
    'ドライバを読み込み、引数のID（なければ 0）のデバイスを開く
    Sub Main(ByVal Args() As String)
        Dim Id As Short
        Dim Form As DevForm

        If Args.Length > 0 Then Id = Args(0)
        TUSBKINS_Load()
        Form = New DevForm
        Form.Show()
        Form.SetId(Id)
        ' SetId closes the form when the unit can't be opened; the program then ends.
        If Not Form.IsDisposed Then Application.Run(Form)
        TUSBKINS_Unload()
    End Sub
End Module
