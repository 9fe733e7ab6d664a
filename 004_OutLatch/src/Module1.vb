' Holds the sample's shared flag and edge-polarity constants plus two message helpers: ErrProc
' fetches the driver's last error code with Dio_GetLastError and shows it in hex after the
' caller's text, while ErrProcEx shows only that text.
Option Explicit On 

Module Module1

    '■機能：サンプル　共通部

    '----------------------------------------------------------------------
    '  定数定義
    '----------------------------------------------------------------------
    '動作フラグ
    Public Const SAMPLE_CHECK_NONE As Short = 0
    Public Const SAMPLE_CHECK_ON As Short = 1
    Public Const SAMPLE_CHECK_OFF As Short = 2
    '入力信号のエッジ極性
    Public Const SAMPLE_INSTBDIR_UP As Short = 1
    Public Const SAMPLE_INSTBDIR_DOWN As Short = 2

    '----------------------------------------------------------------------
    '  関数：ForM Command Sub
    '  機能：エラー処理
    '----------------------------------------------------------------------
    Sub ErrProc(ByRef ErrFunc As String)
        Dim ErrCode As Integer

        ErrCode = Dio_GetLastError()
        ' ChrW(12288) is a full-width space, and Hex prints the code without a prefix, so 768
        ' appears as "300 h".
        MsgBox(ErrFunc & " エラー発生！" & ChrW(12288) & "エラーコード = " & Hex(ErrCode) & " h", MsgBoxStyle.Exclamation)
    End Sub

    Sub ErrProcEx(ByRef ErrFunc As String)
        MsgBox(ErrFunc)
    End Sub

End Module
