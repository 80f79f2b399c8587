' Computes the upper-structure score labels for each direction and floor, gathers the diagnoser
' fields, and runs save, print and preview through the Excel helpers. It also computes the
' required strength per floor. setJoubHyoten reads needTINFO.Res1 and Res2, which CalcSeisanNeedT
' writes, so those must already hold current values when the score is built. It also reads
' reduction-factor labels (lblXE*, lbltex*) filled elsewhere on the form. Save, print and preview
' share targetFileName, where "new" marks data not yet written to a file, and sindanINFO, which
' setSindanInfo refreshes from the text boxes first.
Imports DRADETIX.M_Common
Imports DRADETIX.M_Calc

Partial Public Class FrmReport
    Inherits Form

    ''' <summary>
    ''' Each direction follows the same path: P is the wall sum, Qe is an extra term, and their sum
    ''' is multiplied by the factor E and by ResRekka. That product divided by the required strength
    ''' gives the score. The overall result is the smallest score. X2/Y2 are handled only when FlCnt
    ''' &gt; 0, and otherwise their labels keep their previous text.
    ''' </summary>
    Private Sub setJoubHyoten()
        ''**********************************************************
        ''　機能：上部構造評点のセット
        ''　引数：なし
        ''　戻値：なし
        ''**********************************************************
        Try
            Dim tmp1 As Decimal
            Dim tmp2 As Decimal

            '壁X1方向基礎
            tmp1 = getPwSum(Wdt_X1, pwColNo, 0)
            ' tmp2 starts as the wall sum so that, after Qe is added below, the sum label shows P
            ' + Qe.
            tmp2 = tmp1
            lblJPx1.Text = Format(tmp1, "##0.00")
            ' Reset so that Qe shows 0.00 when no branch assigns it: FlSonota set with SonotaT not
            ' 1 or 2, or FlSonota clear with Sindan not 2.
            tmp1 = 0
            ' SonotaT 2 multiplies the Aw value by the floor's required strength (Res1 for floor
            ' 1, Res2 for floor 2), so needTINFO must be filled before this runs.
            If tINFO.FlSonota Then
                If tINFO.SonotaT = 1 Then
                    '減点箇所の積算
                    tmp1 = getPwSum(Wdt_X1, pwColNo, 1)
                ElseIf tINFO.SonotaT = 2 Then
                    '割り戻し率での減評点
                    tmp1 = tINFO.AwX1 * needTINFO.Res1
                End If
            Else
                If tINFO.Sindan = 2 Then
                    tmp1 = getPcSum(Cdt_X1, 6)
                End If
            End If
            tmp2 = tmp2 + tmp1
            lblJQex1.Text = Format(tmp1, "##0.00")

            lblSumQX1.Text = Format(tmp2, "##0.00")

            '壁Y1方向基礎 
            tmp1 = getPwSum(Wdt_Y1, pwColNo, 0)
            tmp2 = tmp1
            lblJPy1.Text = Format(tmp1, "##0.00")
            tmp1 = 0
            If tINFO.FlSonota Then
                If tINFO.SonotaT = 1 Then
                    '減点箇所の積算
                    tmp1 = getPwSum(Wdt_Y1, pwColNo, 1)
                ElseIf tINFO.SonotaT = 2 Then
                    '割り戻し率での減評点
                    tmp1 = tINFO.AwY1 * needTINFO.Res1
                End If
            Else
                If tINFO.Sindan = 2 Then
                    tmp1 = getPcSum(Cdt_Y1, 6)
                End If
            End If
            tmp2 = tmp2 + tmp1
            lblJQey1.Text = Format(tmp1, "##0.00")

            lblSumQY1.Text = Format(tmp2, "##0.00")

            ' The second-floor branch repeats the first-floor logic but uses AwX2/AwY2 and Res2.
            If tINFO.FlCnt > 0 Then
                '壁X2方向基礎
                tmp1 = getPwSum(Wdt_X2, pwColNo, 0)
                tmp2 = tmp1
                lblJPx2.Text = Format(tmp1, "##0.00")
                tmp1 = 0
                If tINFO.FlSonota Then
                    If tINFO.SonotaT = 1 Then
                        '減点箇所の積算
                        tmp1 = getPwSum(Wdt_X2, pwColNo, 1)
                    ElseIf tINFO.SonotaT = 2 Then
                        '割り戻し率での減評点
                        tmp1 = tINFO.AwX2 * needTINFO.Res2
                    End If
                Else
                    If tINFO.Sindan = 2 Then
                        tmp1 = getPcSum(Cdt_X2, 6)
                    End If
                End If
                tmp2 = tmp2 + tmp1
                lblJQex2.Text = Format(tmp1, "##0.00")
                lblSumQX2.Text = Format(tmp2, "##0.00")

                '壁Y2方向基礎
                tmp1 = getPwSum(Wdt_Y2, pwColNo, 0)
                tmp2 = tmp1
                lblJPy2.Text = Format(tmp1, "##0.00")
                tmp1 = 0
                If tINFO.FlSonota Then
                    If tINFO.SonotaT = 1 Then
                        '減点箇所の積算
                        tmp1 = getPwSum(Wdt_Y2, pwColNo, 1)
                    ElseIf tINFO.SonotaT = 2 Then
                        '割り戻し率での減評点
                        tmp1 = tINFO.AwY2 * needTINFO.Res2
                    End If
                Else
                    If tINFO.Sindan = 2 Then
                        tmp1 = getPcSum(Cdt_Y2, 6)
                    End If
                End If
                tmp2 = tmp2 + tmp1
                lblJQey2.Text = Format(tmp1, "##0.00")
                lblSumQY2.Text = Format(tmp2, "##0.00")
            End If

            '壁倍率の割増しは考慮せず

            '割増し係数のセット（現存耐力調書⇒一般報告書へ）
            If tINFO.Keisan = 1 Then
                '精算の場合
                lblJEx1.Text = lblXE1.Text
                ' When Keisan is neither 1 nor 2, the E labels are not touched and keep whatever
                ' text they already had.
                lblJEy1.Text = lblYE1.Text
                If tINFO.FlCnt > 0 Then
                    lblJEx2.Text = lblXE2.Text
                    lblJEy2.Text = lblYE2.Text
                End If
            ElseIf tINFO.Keisan = 2 Then
                '略算の場合
                lblJEx1.Text = lbltex1.Text
                lblJEy1.Text = lbltey1.Text
                If tINFO.FlCnt > 0 Then
                    lblJEx2.Text = lbltex2.Text
                    lblJEy2.Text = lbltey2.Text
                End If
            End If

            '低下係数のセット(要検討）←都合上１とする
            lblJDx1.Text = ketaMake(ResRekka, 2)
            ' The same ResRekka value is used for every direction and floor.
            lblJDy1.Text = ketaMake(ResRekka, 2)
            If tINFO.FlCnt > 0 Then
                lblJDx2.Text = ketaMake(ResRekka, 2)
                lblJDy2.Text = ketaMake(ResRekka, 2)
            End If

            '存在壁率
            lblJPdx1.Text = Format((Val(lblJPx1.Text) + Val(lblJQex1.Text)) * Val(lblJEx1.Text) * Val(lblJDx1.Text), "##0.000")
            ' The value is formatted to three decimals and the last character is then cut off, so
            ' it is truncated rather than rounded to two places. For example, 1.238 gives "1.238"
            ' and then "1.23", where "##0.00" would give "1.24".
            lblJPdx1.Text = Mid(lblJPdx1.Text, 1, lblJPdx1.Text.Length - 1)
            lblJPdy1.Text = Format((Val(lblJPy1.Text) + Val(lblJQey1.Text)) * Val(lblJEy1.Text) * Val(lblJDy1.Text), "##0.000")
            lblJPdy1.Text = Mid(lblJPdy1.Text, 1, lblJPdy1.Text.Length - 1)

            If tINFO.FlCnt > 0 Then
                lblJPdx2.Text = Format((Val(lblJPx2.Text) + Val(lblJQex2.Text)) * Val(lblJEx2.Text) * Val(lblJDx2.Text), "##0.000")
                lblJPdx2.Text = Mid(lblJPdx2.Text, 1, lblJPdx2.Text.Length - 1)
                lblJPdy2.Text = Format((Val(lblJPy2.Text) + Val(lblJQey2.Text)) * Val(lblJEy2.Text) * Val(lblJDy2.Text), "##0.000")
                lblJPdy2.Text = Mid(lblJPdy2.Text, 1, lblJPdy2.Text.Length - 1)
            End If


            '必要耐力のセット
            lblJQrx1.Text = Format(needTINFO.Res1, "##0.00")
            lblJQry1.Text = Format(needTINFO.Res1, "##0.00")
            If tINFO.FlCnt > 0 Then
                lblJQrx2.Text = Format(needTINFO.Res2, "##0.00")
                lblJQry2.Text = Format(needTINFO.Res2, "##0.00")
            End If

            '耐震評点のセット
            Dim Rtemp As Decimal
            ' The score is rebuilt from the label texts through Val, so it uses the already
            ' formatted two-decimal values. Example: P 3.00, Qe 0.50, E 1.00, D 1.00 and Res1 2.80
            ' gives 3.5 / 2.8 = 1.25. A zero Res1 cannot be converted to Decimal and ends in the
            ' Catch.
            Rtemp = (Val(lblJPx1.Text) + Val(lblJQex1.Text)) * Val(lblJEx1.Text) * Val(lblJDx1.Text) / needTINFO.Res1
            lblJtx1.Text = Format(ToRoundDown(Rtemp, 2), "##0.00")
            Rtemp = (Val(lblJPy1.Text) + Val(lblJQey1.Text)) * Val(lblJEy1.Text) * Val(lblJDy1.Text) / needTINFO.Res1
            lblJty1.Text = Format(ToRoundDown(Rtemp, 2), "##0.00")
            If tINFO.FlCnt > 0 Then
                Rtemp = (Val(lblJPx2.Text) + Val(lblJQex2.Text)) * Val(lblJEx2.Text) * Val(lblJDx2.Text) / needTINFO.Res2
                lblJtx2.Text = Format(ToRoundDown(Rtemp, 2), "##0.00")
                Rtemp = (Val(lblJPy2.Text) + Val(lblJQey2.Text)) * Val(lblJEy2.Text) * Val(lblJDy2.Text) / needTINFO.Res2
                lblJty2.Text = Format(ToRoundDown(Rtemp, 2), "##0.00")
            End If

            '判定結果のセット
            Dim HanteiR As Decimal
            ' The overall result is the minimum of two scores for a single storey, or four when
            ' FlCnt > 0, read back from their formatted labels.
            HanteiR = Math.Min(Val(lblJtx1.Text), Val(lblJty1.Text))
            If tINFO.FlCnt > 0 Then
                HanteiR = Math.Min(HanteiR, Val(lblJtx2.Text))
                HanteiR = Math.Min(HanteiR, Val(lblJty2.Text))
            End If

            lblAllResult.Text = Format(HanteiR, "##0.00")
        Catch ex As Exception
            ' Any failure stops the sequence, so labels after the failing step keep their earlier
            ' text.
            MsgBoxErr("上部構造評点のセット時にエラーが発生しました。詳細：" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' An empty targetFileName means no data is loaded. "new" means the data has never been
    ''' written, so a save dialog is shown first. Any other value is overwritten in place.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        If targetFileName = "" Then
            MsgBoxErr("データが存在しません。")
            Exit Sub
        End If
        If MsgBoxYN("Excelにデータを上書き保存します。よろしいでしょうか？", "Q") = DialogResult.No Then
            Exit Sub
        End If

        '診断者情報のセット（シート情報見直し用に一応残す）
        setSindanInfo()

        'Oldファイルの場合
        If Not targetFileName = "new" Then
            ' For an existing file, only the overwrite is done and the handler returns before
            ' reaching the new-file path.
            If saveExcelFile() Then Call MsgBoxYN(targetFileName & "にデータを保存しました。", "INFO")
            Exit Sub
        End If
        '新規ファイルの場合はダイアログを表示
        If SaveDataAsNew(SaveFileDialog) Then
            If saveExcelFile() Then Call MsgBoxYN(targetFileName & "にデータを保存しました。", "INFO")
        End If
    End Sub

    ''' <summary>
    ''' Copies the diagnoser and report fields into sindanINFO. The plan becomes an empty string
    ''' when nothing is selected in the combo box.
    ''' </summary>
    Private Sub setSindanInfo()

        sindanINFO.sindanName = txtSindanName.Text
        sindanINFO.sindanDate = dtSindanDate.Value
        sindanINFO.sindanAddress = txtSindanAddress.Text
        sindanINFO.sindanCampany = txtSindanCompany.Text
        sindanINFO.sindanNo = txtSindanNo.Text
        sindanINFO.sindanYuubin = txtSindanYuubin.Text
        sindanINFO.genchouName = txtGenChouName.Text
        sindanINFO.kenshuName = txtKenshuName.Text
        sindanINFO.sindanSonota = txtSonota.Text
        If cmbHokyoPlan.SelectedIndex = -1 Then
            sindanINFO.hokyoPlan = ""
        Else
            sindanINFO.hokyoPlan = cmbHokyoPlan.Text
        End If
        sindanINFO.houkokuDate = dtHoukokuDate.Value
        sindanINFO.sindanDate = dtSindanDate.Value
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs)
        If targetFileName = "new" Then
            MsgBoxErr("データをExcelに保存してから印刷処理を行って下さい。")
            Exit Sub
        End If
        ' This check runs before setSindanInfo, so it tests the name already stored in sindanINFO,
        ' not what is currently typed in the text box.
        If sindanINFO.sindanName = "" Then
            MsgBoxErr("診断者情報等が設定されていません。ツールバーの「設定」で初期情報を設定して下さい。")
            Exit Sub
        End If
        setSindanInfo()
        Call MsgBoxYN("印刷を開始します", "INFO")
        If printExcelFile(Me, False) Then Call MsgBoxYN(targetFileName & "を印刷しました。", "INFO")
    End Sub

    ''' <summary>
    ''' Preview requires saved data and the surveyor, diagnoser and inspector fields, and it stops
    ''' at the first missing one.
    ''' </summary>
    Private Sub btnPreview_Click(sender As System.Object, e As System.EventArgs) Handles btnPreview.Click
        If targetFileName = "new" Then
            MsgBoxErr("データをExcelに保存してからプレビュー処理を行って下さい。")
            Exit Sub
        End If
        If txtGenChouName.Text = "" Or txtGenchouNo.Text = "" Then
            MsgBoxErr("設定画面で「現場調査者名」及び「現場調査者の相談士No」を設定してからプレビュー処理を行ってください。")
            Exit Sub
        End If
        If txtSoudanNo1.Text = "" Then
            MsgBoxErr("設定画面で「診断者の相談士No」を設定してからプレビュー処理を行ってください。")
            Exit Sub
        End If
        If txtKenshuName.Text = "" Or txtKenshuNo.Text = "" Then
            MsgBoxErr("設定画面で「検収者名」及び「検収者の相談士No」を設定してからプレビュー処理を行ってください。")
            Exit Sub
        End If

        '診断者情報のセット
        setSindanInfo()

        '重心の設定（プレビュー前に実行）
        gousin(0) = Val(lblSx1.Text) : gousin(1) = Val(lblSy1.Text)
        ' gousin receives the S labels and jusin the G labels, in the order x1, y1, x2, y2 for
        ' indices 0 to 3. They are set before printExcelFile so it sees current values.
        gousin(2) = Val(lblSx2.Text) : gousin(3) = Val(lblSy2.Text)
        jusin(0) = Val(lblGx1.Text) : jusin(1) = Val(lblGy1.Text)
        jusin(2) = Val(lblGx2.Text) : jusin(3) = Val(lblGy2.Text)

        Dim exPath As String
        ' The returned path is passed to Explorer with /select so the generated file is
        ' highlighted.
        exPath = printExcelFile(Me, True)
        'エクスプローラーの場所を指定して起動
        System.Diagnostics.Process.Start("EXPLORER.EXE", "/e,/select," & exPath)
    End Sub

    ''' <summary>
    ''' Sets the same gousin/jusin arrays as preview does, then redraws and refreshes the result
    ''' data.
    ''' </summary>
    Private Sub linkDraw_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkDraw.LinkClicked

        gousin(0) = Val(lblSx1.Text) : gousin(1) = Val(lblSy1.Text)
        gousin(2) = Val(lblSx2.Text) : gousin(3) = Val(lblSy2.Text)
        jusin(0) = Val(lblGx1.Text) : jusin(1) = Val(lblGy1.Text)
        jusin(2) = Val(lblGx2.Text) : jusin(3) = Val(lblGy2.Text)
        preViewDrawData(True)
        setReportResultData()
    End Sub

    ''' <summary>
    ''' Full-width characters are narrowed before the numeric check, so CInt sees half-width text.
    ''' </summary>
    Private Sub txtBairitu_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtBairitu.TextChanged
        If txtBairitu.Text = "" Then Exit Sub
        '半角変換
        txtBairitu.Text = StrConv(txtBairitu.Text, VbStrConv.Narrow)
        ' CInt rounds a fractional value to an integer. Text that is empty or not numeric leaves
        ' Bairitu unchanged.
        If Not IsNumeric(txtBairitu.Text) Then Exit Sub
        tINFO.Bairitu = CInt(txtBairitu.Text)

    End Sub

    ''' <summary>
    ''' The dialog receives this form through tmpFrm and runs modally over it.
    ''' </summary>
    Private Sub linkShoken_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkShoken.LinkClicked
        Dim fs As New FrmShoken
        fs.tmpFrm = Me
        fs.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Enter moves focus along the chain txtChouName, txtSoudanNo1, txtNyuName, txtSoudanNo2,
    ''' txtKenName, one field per handler.
    ''' </summary>
    Private Sub txtChouName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChouName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSoudanNo1.Focus()
        End If

    End Sub

    Private Sub txtSoudanNo1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSoudanNo1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNyuName.Focus()
        End If

    End Sub

    Private Sub txtNyuName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNyuName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSoudanNo2.Focus()
        End If

    End Sub

    Private Sub txtKenshuName_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txtSoudanNo3.Focus()
        End If
    End Sub

    Private Sub txtSoudanNo2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSoudanNo2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtKenName.Focus()
        End If
    End Sub


    Private Sub txtSoudanNo1_TextChanged(sender As Object, e As EventArgs) Handles txtSoudanNo1.TextChanged

    End Sub

    ''' <summary>
    ''' Returns True after writing Res1 (and Res2 for more than one storey) into needTINFO and
    ''' filling the calculation labels. It returns False after showing a message if any step throws.
    ''' </summary>
    Private Function CalcSeisanNeedT() As Boolean
        Dim QrM01_1 As Decimal
        Dim Rf1 As Decimal
        Dim ResKnjn As Decimal
        Dim Gf As Decimal
        Dim Gk_Rf_R As Decimal
        Dim QrM01_1_teisu As Decimal
        Dim QrM02_2 As Decimal

        Dim S_Sum_1 As Decimal '分割した壁面を統合したX、Y方向のそれぞれの面積の合計値
        Dim S_Sum_2 As Decimal '   〃
        ' The area totals add each floor's base area and its _ex part. A zero S_Sum_1 makes the
        ' ratio division below throw, which is caught and returns False.
        S_Sum_1 = needTINFO.S1 + needTINFO.S1_ex
        S_Sum_2 = needTINFO.S2 + needTINFO.S2_ex
        Try
            Dim Jiban As Decimal
            Dim KonStc As Decimal
            Dim Rf2 As Decimal
            Dim QrM02_2_teisu As Decimal

            '地盤地質による係数の設定（地盤地質が軟弱の場合に1.5）
            If tINFO.Jiban = 2 Then
                Jiban = 1.5
            Else
                Jiban = 1
            End If

            '建物構造による係数の設定（建物構造が混構造の場合に1.2)
            If tINFO.KonStc = 0 Then  '0が混構造imodefromtoroku
                KonStc = 1.2
            Else   '1が木造
                KonStc = 1.0
            End If

            '壁率比による係数の設定（壁率比が0.1以下の場合は0.1)
            If S_Sum_2 / S_Sum_1 < 0.1 Then
                Rf2 = 0.1
            Else
                Rf2 = S_Sum_2 / S_Sum_1
            End If

            '平屋建ての場合
            If tINFO.FlCnt = 0 Then
                ' A single storey uses fixed constants by Siyou. A Siyou outside 0 to 2 leaves the
                ' coefficients at zero, so only SnowVal remains inside the bracket.
                Select Case tINFO.Siyou
                    Case 0
                        Gk_Rf_R = 0.28
                        QrM01_1_teisu = 0.28
                    Case 1
                        Gk_Rf_R = 0.4
                        QrM01_1_teisu = 0.4
                    Case 2
                        Gk_Rf_R = 0.64
                        QrM01_1_teisu = 0.64
                End Select
                QrM01_1 = S_Sum_1 * (Gk_Rf_R + tINFO.SnowVal) * tINFO.TiikiZ * Jiban * getKeijou(1) * KonStc
                lblK1.Text = "" '平屋建の場合は構造で区分しない
                lblRf1.Text = "" '平屋建の場合は構造で区分しない
                '2階建て以上の場合
            ElseIf tINFO.FlCnt > 0 Then
                ' Worked example for Siyou 0 with Rf2 0.6: Rf1 = 0.4 + 0.36 = 0.76, ResKnjn = 1.3
                ' + 0.07 / 0.6 ≈ 1.4167, Gf ≈ 0.3967 and Gk_Rf_R = 0.72 × 0.76 = 0.5472.
                Select Case tINFO.Siyou
                    Case 0
                        Rf1 = 0.4 + 0.6 * Rf2
                        ResKnjn = 1.3 + 0.07 / Rf2
                        Gf = 0.28 * ResKnjn
                        QrM02_2_teisu = 0.28
                        Gk_Rf_R = 0.72 * Rf1
                        QrM01_1_teisu = 0.72
                    Case 1
                        Rf1 = 0.4 + 0.6 * Rf2
                        ResKnjn = 1.3 + 0.07 / Rf2
                        Gf = 0.4 * ResKnjn
                        QrM02_2_teisu = 0.4
                        Gk_Rf_R = 0.92 * Rf1
                        QrM01_1_teisu = 0.92
                    Case 2
                        Rf1 = 0.53 + 0.47 * Rf2
                        ResKnjn = 1.06 + 0.15 / Rf2
                        Gf = 0.64 * ResKnjn
                        QrM02_2_teisu = 0.64
                        Gk_Rf_R = 1.22 * Rf1
                        QrM01_1_teisu = 1.22
                End Select

                '２階の必要耐力 
                QrM02_2 = S_Sum_2 * (Gf + tINFO.SnowVal) * tINFO.TiikiZ * Jiban * getKeijou(2) * KonStc
                ''１階の必要耐力
                QrM01_1 = S_Sum_1 * (Gk_Rf_R + tINFO.SnowVal) * tINFO.TiikiZ * Jiban * getKeijou(1) * KonStc

                ' Within this branch FlCnt > 0 already holds, so only FlJudge decides whether the
                ' floor-2 detail labels are written. Res2 is stored either way.
                If tINFO.FlCnt > 0 And tINFO.FlJudge = True Then
                    lblS2.Text = ketaMake(S_Sum_2, 2)
                    lblSt2.Text = ketaMake(Gf, 2)
                    lblKeijou2.Text = ketaMake(getKeijou(2), 2)
                    lblQr2.Text = ketaMake(QrM02_2, 2)
                    ' These constants, Rf1, ResKnjn and Rf2 are assigned without ketaMake, so they
                    ' show their full Decimal text.
                    lblteisuu2.Text = QrM02_2_teisu
                    lblK1.Text = Rf1
                    lblK2.Text = ResKnjn
                    lblRf1.Text = Rf2
                End If

                ' Res2 becomes the divisor for the X2/Y2 scores and the multiplier for AwX2/AwY2
                ' in setJoubHyoten.
                needTINFO.Res2 = QrM02_2
                needTINFO.Qrm02 = Gf
            End If

            ' The floor-1 labels are written for every storey count.
            lblS1.Text = ketaMake(S_Sum_1, 2)
            lblSt1.Text = ketaMake(Gk_Rf_R, 2)
            lblJiban.Text = ketaMake(Jiban, 1)
            lblKeijou1.Text = ketaMake(getKeijou(1), 2)
            lblSnowVal.Text = ketaMake(tINFO.SnowVal, 1)
            lbltikei.Text = ketaMake(tINFO.TiikiZ, 1)
            lblKonStc.Text = ketaMake(KonStc, 1)
            lblQr1.Text = ketaMake(QrM01_1, 2)
            lblteisuu1.Text = QrM01_1_teisu

            ' Res1 is stored last, so a failure earlier in the Try leaves the previous Res1 in
            ' place.
            needTINFO.Res1 = QrM01_1
            needTINFO.Qrm01 = Gk_Rf_R
        Catch ex As Exception
            MsgBoxErr("略算法に基づいた必要耐力算定時にエラー発生。処理を中止します。エラー詳細：" & ex.Message)
            CalcSeisanNeedT = False
            Exit Function
        End Try
        CalcSeisanNeedT = True
    End Function


End Class
