' Declares the Short status-returning entry points of TUSBKINS.DLL, each keyed by a device Id, and
' shows a status code as a Japanese message box.
Namespace Global.TUSBKINSDNET
Module TUSBKINS
    ' 関数宣言
    Public Declare Function TUSBKINS_Write Lib "TUSBKINS.DLL" (ByVal Id As Short, ByVal Data As Integer) As Short
    ''' <summary>
    ''' InData and OUTStatus are ByRef, so the DLL writes its results into the caller's variables.
    ''' </summary>
    Public Declare Function TUSBKINS_Read Lib "TUSBKINS.DLL" (ByVal Id As Short, ByRef InData As Integer, ByRef OUTStatus As Integer) As Short
    Public Declare Function TUSBKINS_EdgeSet Lib "TUSBKINS.DLL" (ByVal Id As Short, ByVal Data As Integer, ByVal Time As Byte) As Short
    Public Declare Function TUSBKINS_EdgeRead Lib "TUSBKINS.DLL" (ByVal Id As Short, ByRef Data As Integer) As Short
    Public Declare Function TUSBKINS_Type Lib "TUSBKINS.DLL" (ByVal Id As Short, ByRef devType As Byte) As Short
    Public Declare Function TUSBKINS_Chk Lib "TUSBKINS.DLL" (ByVal Id As Short) As Short
    Public Declare Sub TUSBKINS_Load Lib "TUSBKINS.DLL" ()
    Public Declare Sub TUSBKINS_Unload Lib "TUSBKINS.DLL" ()

    '注意！！
    '       Interger → C#ではshort  Interger 型を引数にしているので、C#からは 16bit.
    '       Long    → C#ではint     Long 型を引数にしているので、C#からは 32bit.
    '       VB6では LongがVB.Net では Interger 型になるのに留意させて頂きます。

    Function TUSBKINS_ErrorDisp(ByVal ErrCode As Short)
        Dim msg As String

        ' Codes 0, 2, 6, 8 and 9 mean success, driver not initialized, device not found, parameter
        ' error and USB communication error.
        Select Case ErrCode
            Case 0
                msg = "正常に終了しました"
            Case 2
                msg = "ドライバが初期化されていません"
            Case 6
                msg = "デバイスが見つかりませんでした"
            Case 8
                msg = "パラメータエラー"
            Case 9
                msg = "USB通信エラー"
            ' Any other code, such as 5, gets the unknown-error text.
            Case Else
                msg = "不明なエラーです"
        End Select
        ' MsgBox blocks until the user dismisses the dialog.
        MsgBox(msg)
    End Function
End Module
End Namespace
