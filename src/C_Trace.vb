''' <summary>
''' トレースログ出力。TraceLogPath に1行追記し、show が True のときはメッセージも表示する。
''' ログが書けなくても処理は止めない。
''' </summary>
Module C_Trace
    Public Sub LogOut(ByVal level As String, ByVal msg As String, Optional ByVal show As Boolean = False)
        Try
            ' Each entry is one line of timestamp, level and message, separated by tabs; any write
            ' failure is ignored.
            System.IO.File.AppendAllText(TraceLogPath, Format(Now, "yyyy/MM/dd HH:mm:ss") & vbTab & level & vbTab & msg & vbCrLf)
        Catch ex As Exception
        End Try
        If show Then MsgBoxErr(msg)
    End Sub
End Module
