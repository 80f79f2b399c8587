''' <summary>
''' Main menu form that sends the user to each sub-screen only once data is in place. The info
''' screen needs a target file, chosen first through a load dialog if none is set. The other screens
''' need a building name in tINFO. Each screen opens modally and is disposed when it closes. Saving
''' writes to Excel, first picking a path when the target is marked "new".
''' </summary>
Public Class FrmMenuMain

    Private Sub FrmMenuMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Weekday with vbSunday returns 2 on Monday, so on Monday the setup runs only if
        ' LotateLogFile returns True; on other days OrElse skips that call.
        If (Weekday(Today(), vbSunday) <> 2) OrElse LotateLogFile() Then
            setwallListG()
            ReportType = 1

        End If
    End Sub

    Private Sub btnSaveExcel_Click(sender As Object, e As EventArgs) Handles btnSaveExcel.Click
        ' An empty targetFileName means nothing is loaded, so there is nothing to write.
        If targetFileName = "" Then
            MsgBoxErr("データが存在しません。")
            Exit Sub
        End If
        If (MsgBoxYN("Excelにデータを上書き保存します。よろしいでしょうか？", "Q") = DialogResult.No) Then
            Exit Sub
        End If

        ' "new" marks data with no file yet, so a path is chosen first; failing or cancelling here
        ' stops before any write.
        If targetFileName = "new" Then
            If SaveDataAsNew(SaveFileDialog) = False Then
                Exit Sub
            End If
        End If

        If saveExcelFile() Then
            MsgBoxYN(targetFileName & "にデータを保存しました。", "INFO")
            ' The flag is set only after saveExcelFile reports success.
            excelSaveFL = True
        End If
    End Sub

    Private Sub btnResult_Click(sender As Object, e As EventArgs) Handles btnResult.Click

        If tINFO.Name = "" Then
            MsgBoxErr("建物情報が設定されていません。先に建物情報を設定して下さい。")
            Exit Sub
        End If

        Dim form = New FrmReport
        form.ShowDialog(Me)
        form.Dispose()


    End Sub

    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click

        If targetFileName = "" Then
            Dim FCLD = New FrmChkSaveData_Gen
            FCLD.setLoadType(1)  ''''パラメータでのデータセットではなく入力欄クリア
            FCLD.ShowDialog(Me)
            FCLD.Dispose()
        End If

        ' targetFileName is checked again because the dialog above may have left it empty, for
        ' example if the user cancelled.
        If targetFileName <> "" Then
            Dim form As New FrmInfo
            form.ShowDialog(Me)
            form.Dispose()
        End If

    End Sub

    Private Sub btnGMenseki_Click(sender As Object, e As EventArgs) Handles btnGMenseki.Click
        If tINFO.Name = "" Then
            MsgBoxErr("建物情報が設定されていません。先に建物情報を設定して下さい。")
            Exit Sub
        End If

            Dim form = New FrmNeedS
            form.ShowDialog(Me)
            form.Dispose()

    End Sub

    Private Sub btnGJiban_Click(sender As Object, e As EventArgs) Handles btnGJiban.Click
        If tINFO.Name = "" Then
            MsgBoxErr("建物情報が設定されていません。先に建物情報を設定して下さい。")
            Exit Sub
        End If

            Dim form = New FrmJibanTikei
            form.ShowDialog(Me)
            form.Dispose()


    End Sub

    Private Sub btnGRekka_Click(sender As Object, e As EventArgs) Handles btnGRekka.Click
        If tINFO.Name = "" Then
            MsgBoxErr("建物情報が設定されていません。先に建物情報を設定して下さい。")
            Exit Sub
        End If


            Dim form = New FrmRekka
            form.ShowDialog(Me)
            form.Dispose()


    End Sub

    Private Sub btnGKabe_Click(sender As Object, e As EventArgs) Handles btnGKabe.Click

        If tINFO.Name = "" Then
            MsgBoxErr("建物情報が設定されていません。先に建物情報を設定して下さい。")
            Exit Sub
        End If

            Dim form = New FrmWallT
            form.ShowDialog(Me)
            form.Dispose()


    End Sub

    Private Sub btnGHashira_Click(sender As Object, e As EventArgs) Handles btnGHashira.Click

        If tINFO.Name = "" Then
            MsgBoxErr("建物情報が設定されていません。先に建物情報を設定して下さい。")
            Exit Sub
        End If

        ' A Sindan value of 1 is refused, since the column-strength screen is meant only for
        ' traditional-method diagnosis.
        If (tINFO.Sindan = 1) Then
            MsgBoxErr("柱耐力の設定は伝統工法での診断の場合のみです。")
            Exit Sub
        End If


            Dim form = New FrmCT
            form.ShowDialog(Me)
            form.Dispose()

    End Sub

End Class
