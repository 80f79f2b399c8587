' Shows the diagnosis report results: loading checks that the required inputs exist, then
' setReportResultData recalculates everything and fills the form from the shared tINFO, sindanINFO
' and needTINFO records and the Wdt_/Cdt_ wall and column tables. Each link handler opens a modal
' input dialog, disposes it, and in most cases reruns that recalculation so the labels reflect the
' edited data. The recalculation chooses the required-strength method and then either the
' four-division path (ExecTeigenE_4S) or the eccentricity path. tINFO.FlCnt is temporarily forced
' to 0 when FlJudge is False and restored from baseFlCnt afterwards, so the called routines see a
' one-storey count during that window. ExecTeigenE_4S passes intermediate values through label
' text, formatting each one and reading it back with Val.
Partial Public Class FrmReport
    Inherits Form

#Region "柱・壁膨張ボタンクリック処理（その他項目の付加条件演算のため）"
    '***************************************
    '　関数名　：linkInfo_LinkClicked
    '　機能　　：診断情報リンククリック処理
    '　引数　　：sender As System.Object,e As System.Windows.Forms.LinkLabelLinkClickedEventArgs
    '　戻り値　：なし
    '　備考　　：
    '***************************************
    Private Sub linkInfo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkInfo.LinkClicked
        ' ShowDialog blocks until the dialog closes, so the dialog's edits to the shared records
        ' are complete before Dispose and the recalculation below.
        Dim diagchild As FrmInfo
        diagchild = New FrmInfo
        diagchild.ShowDialog(Me)
        diagchild.Dispose()

        ' Recomputes all displayed results, because the dialog may have changed the inputs they
        ' depend on.
        setReportResultData()
    End Sub


    '***************************************
    '　関数名　：linkMenseki_LinkClicked
    '　機能　　：建物面積クリック処理
    '　引数　　：sender As System.Object， e As System.Windows.Forms.LinkLabelLinkClickedEventArgs
    '　戻り値　：なし
    '　備考　　：
    '***************************************
    Private Sub linkMenseki_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkMenseki.LinkClicked
        Dim diagchild As FrmNeedS
        diagchild = New FrmNeedS
        diagchild.ShowDialog(Me)
        diagchild.Dispose()
        setReportResultData()
    End Sub

    '***************************************
    '　関数名　：linkJiban_LinkClicked
    '　機能　　：地盤条件クリック処理
    '　引数　　：sender As System.Object， e As System.Windows.Forms.LinkLabelLinkClickedEventArgs
    '　戻り値　：なし
    '　備考　　：
    '***************************************
    Private Sub linkJiban_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkJiban.LinkClicked
        ' This handler opens the dialog and disposes it without calling setReportResultData
        ' afterwards.
        Dim diagchild As FrmJibanTikei
        diagchild = New FrmJibanTikei
        diagchild.ShowDialog(Me)
        diagchild.Dispose()
    End Sub

    '***************************************
    '　関数名　：linkRekka_LinkClicked
    '　機能　　：劣化度クリック処理
    '　引数　　：sender As System.Object， e As System.Windows.Forms.LinkLabelLinkClickedEventArgs
    '　戻り値　：なし
    '　備考　　：
    '***************************************
    Private Sub linkRekka_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkRekka.LinkClicked
        Dim diagchild As FrmRekka
        diagchild = New FrmRekka
        diagchild.ShowDialog(Me)
        diagchild.Dispose()
        setReportResultData()
    End Sub

    '***************************************
    '　関数名　：linkWall_LinkClicked
    '　機能　　：壁耐力クリック処理
    '　引数　　：sender As System.Object， e As System.Windows.Forms.LinkLabelLinkClickedEventArgs
    '　戻り値　：なし
    '　備考　　：在来・枠組も伝統も同じ項目を使用
    '***************************************
    Private Sub linkWall_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkWall.LinkClicked
        Dim diagchild As FrmWallT
        diagchild = New FrmWallT
        diagchild.ShowDialog(Me)
        diagchild.Dispose()
        setReportResultData()
    End Sub

    '***************************************
    '　関数名　：linkC_LinkClicked
    '　機能　　：柱耐力クリック処理
    '　引数　　：sender As System.Object， e As System.Windows.Forms.LinkLabelLinkClickedEventArgs
    '　戻り値　：なし
    '　備考　　：
    '***************************************
    Private Sub linkC_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkC.LinkClicked
        ' Sindan 1 is rejected before the dialog is created; every other Sindan value goes on to
        ' open the column dialog.
        If tINFO.Sindan = 1 Then
            MsgBoxErr("柱耐力の設定は伝統工法での診断の場合のみです。")
            Return
        End If

        Dim diagchild As FrmCT
        diagchild = New FrmCT
        diagchild.ShowDialog(Me)
        diagchild.Dispose()

        setReportResultData()
    End Sub

    '***************************************
    '　関数名　：valiDationCheck
    '　機能　　：入力チェック
    '　引数　　：なし
    '　戻り値　：Boolean
    '　備考　　：
    '***************************************
    Private Function valiDationCheck() As Boolean
        ' The result starts as False, and each failed check shows its message and exits, so True
        ' is reached only after every check passes.
        valiDationCheck = False
        ' A missing array and a zero-length array are reported with the same message; the
        ' remaining checks follow the same two-step pattern.
        If flSINFO_1 Is Nothing Then
            MsgBoxErr("1F面積が設定されていません。面積を設定してから結果表示して下さい。")
            Exit Function
        ElseIf 0 = flSINFO_1.Length Then
            MsgBoxErr("1F面積が設定されていません。面積を設定してから結果表示して下さい。")
            Exit Function
        End If

        If Wdt_X1 Is Nothing Then
            MsgBoxErr("1FX方向壁耐力が設定されていません。1FX方向壁耐力を設定してから結果表示して下さい。")
            Exit Function
        ElseIf 0 = Wdt_X1.Rows.Count Then
            MsgBoxErr("1FX方向壁耐力が設定されていません。1FX方向壁耐力を設定してから結果表示して下さい。")
            Exit Function
        End If
        If Wdt_Y1 Is Nothing Then
            MsgBoxErr("1FY方向壁耐力が設定されていません。1FY方向壁耐力を設定してから結果表示して下さい。")
            Exit Function
        ElseIf 0 = Wdt_Y1.Rows.Count Then
            MsgBoxErr("1FY方向壁耐力が設定されていません。1FY方向壁耐力を設定してから結果表示して下さい。")
            Exit Function
        End If
        ' Column tables are required only when Sindan is 2, matching ExecTeigenE_4S, which reads
        ' Cdt_ tables only in that case.
        If tINFO.Sindan = 2 Then    '伝統工法以外は計算式に柱耐力は使用しない
            If Cdt_X1 Is Nothing Then
                MsgBoxErr("1FX方向柱耐力が設定されていません。1FX方向柱耐力を設定してから結果表示して下さい。")
                Exit Function
            ElseIf 0 = Cdt_X1.Rows.Count Then
                MsgBoxErr("1FX方向柱耐力が設定されていません。1FX方向柱耐力を設定してから結果表示して下さい。")
                Exit Function
            End If
            If Cdt_Y1 Is Nothing Then
                MsgBoxErr("1FY方向柱耐力が設定されていません。1FY方向柱耐力を設定してから結果表示して下さい。")
                Exit Function
            ElseIf 0 = Cdt_Y1.Rows.Count Then
                MsgBoxErr("1FY方向柱耐力が設定されていません。1FY方向柱耐力を設定してから結果表示して下さい。")
                Exit Function
            End If
        End If

        ' Second-floor data is checked only when FlCnt is above 0; its wall tables are required
        ' only when FlJudge is also True.
        If 0 < tINFO.FlCnt Then
            If flSINFO_2 Is Nothing Then
                MsgBoxErr("2F面積が設定されていません。面積を設定してから結果表示して下さい。")
                Exit Function
            ElseIf 0 = flSINFO_2.Length Then
                MsgBoxErr("2F面積が設定されていません。面積を設定してから結果表示して下さい。")
                Exit Function
            End If

            If Wdt_X2 Is Nothing And tINFO.FlJudge Then
                MsgBoxErr("2FX方向壁耐力を設定してから結果表示して下さい。")
                Exit Function
            ElseIf tINFO.FlJudge AndAlso 0 = Wdt_X2.Rows.Count Then
                MsgBoxErr("2FX方向壁耐力を設定してから結果表示して下さい。")
                Exit Function
            End If

            If Wdt_Y2 Is Nothing And tINFO.FlJudge Then
                MsgBoxErr("2FY方向壁耐力を設定してから結果表示して下さい。")
                Exit Function
            ElseIf tINFO.FlJudge AndAlso 0 = Wdt_Y2.Rows.Count Then
                MsgBoxErr("2FY方向壁耐力を設定してから結果表示して下さい。")
                Exit Function
            End If
        End If

        ' Zero is treated as "not yet set" for both the deterioration result and the
        ' required-strength method.
        If ResRekka = 0 Then
            MsgBoxErr("劣化度が設定されていません。劣化度を設定してから結果表示して下さい。")
            Exit Function
        End If

        If tINFO.NeedTHouhou = 0 Then
            MsgBoxErr("必要耐力算定方法が設定されていません。必要耐力算定方法を設定してから結果表示して下さい。")
            Exit Function
        End If
        valiDationCheck = True
    End Function


    '***************************************
    '　関数名　：setReportResultData
    '　機能　　：計算結果の再計算・キャッシングデータ（tmpReportInfo）への再格納処理
    '　引数　　：なし
    '　戻り値　：なし
    '　備考　　：
    '***************************************
    Private Sub setReportResultData()
        ' Holds the true floor count so it can be restored at the end, because FlCnt may be zeroed
        ' below while FlJudge is False.
        baseFlCnt = tINFO.FlCnt
        If tINFO.Sindan = 1 Then
            lblSindan.Text = "在来"
        ElseIf tINFO.Sindan = 2 Then
            lblSindan.Text = "伝統"
        ElseIf tINFO.Sindan = 3 Then
            lblSindan.Text = "枠組"
        End If

        If tINFO.Keisan = 1 Then
            lblKeisan.Text = "4分割"
        Else
            lblKeisan.Text = "偏心率"
        End If

        ' Method 1 goes through ExecNeedT and method 2 through CalcSeisanNeedT; any other value
        ' skips both, though validation already rejects 0.
        If tINFO.NeedTHouhou = 1 Then
            '必要壁量
            ExecNeedT()
        ElseIf tINFO.NeedTHouhou = 2 Then
            CalcSeisanNeedT()
        End If

        '外周率用建物情報
        Call getHourakuInfo(flSINFO_1, HouInfo_1)  '建物情報　外周率計算用データの設定

        If tINFO.FlCnt > 0 Then
            Call getHourakuInfo(flSINFO_2, HouInfo_2)
        End If

        ' While FlJudge is False, routines that read tINFO.FlCnt see a single storey;
        ' ExecTeigenE_4S therefore stops after the first-floor section even for a two-storey
        ' building.
        If tINFO.FlJudge = False Then
            tINFO.FlCnt = 0
        End If

        ' Keisan 1 runs the four-division calculation and shows tab 0; any other value prepares
        ' eccentricity data only and shows tab 1, matching the lblKeisan text set above.
        If tINFO.Keisan = 1 Then
            '低減係数Eの計算で使う　各階ごとY軸方向有開口壁量、有開口壁量率、Y軸方向柱の数、柱のある通り数を取得
            setHensinData(baseFlCnt)
            ExecTeigenE_4S(baseFlCnt)
            TabC_E.SelectedIndex = 0
        Else
            '偏心率計算
            setHensinData(baseFlCnt)
            TabC_E.SelectedIndex = 1
        End If

        Call setJoubHyoten()    '隅柱・火打ちの配置率を取得

        ' Restores the floor count saved at the top, undoing the temporary zero.
        tINFO.FlCnt = baseFlCnt
        txtSindanName.Text = sindanINFO.sindanName
        ' An unset date, a value that is not a date, or one earlier than the picker's MinDate
        ' triggers the notice and stores today's date in sindanINFO.
        If sindanINFO.sindanDate = Nothing Or Not IsDate(sindanINFO.sindanDate) Or sindanINFO.sindanDate < dtSindanDate.MinDate Then
            MsgBoxYN("診断年月日が登録されていないので、本日の日付をセットします。正しい診断年月日を設定し、保存処理をして下さい", "INFO")
            sindanINFO.sindanDate = Today()    '診断年月日が登録されていなければ、本日の日付をセットする
        Else
            dtSindanDate.Value = sindanINFO.sindanDate
        End If
        If sindanINFO.houkokuDate = Nothing Or Not IsDate(sindanINFO.houkokuDate) Or sindanINFO.houkokuDate < dtHoukokuDate.MinDate Then
            MsgBoxYN("調査年月日が登録されていないので、本日の日付をセットします。正しい調査年月日を設定し、保存処理をして下さい", "INFO")
            sindanINFO.houkokuDate = Today()    '調査年月日が登録されていなければ、本日の日付をセットする
        Else
            dtHoukokuDate.Value = sindanINFO.houkokuDate
        End If

        txtSindanAddress.Text = sindanINFO.sindanAddress
        txtSindanCompany.Text = sindanINFO.sindanCampany
        txtSindanNo.Text = sindanINFO.sindanNo
        txtSindanYuubin.Text = sindanINFO.sindanYuubin
        txtGenChouName.Text = sindanINFO.genchouName
        txtGenchouNo.Text = sindanINFO.genchouNo
        txtKenshuName.Text = sindanINFO.kenshuName
        txtKenshuNo.Text = sindanINFO.kenshuNo
        txtSindanTel.Text = sindanINFO.sindanTel
        txtSonota.Text = sindanINFO.sindanSonota
        ' An empty plan clears the selection (index -1) instead of assigning empty text to the
        ' combo box.
        If Not sindanINFO.hokyoPlan = "" Then
            cmbHokyoPlan.Text = sindanINFO.hokyoPlan
        Else
            cmbHokyoPlan.SelectedIndex = -1
        End If
        If Not (sindanINFO.soudanNo1 = "") Then
            ' The consultation number is zero-padded to six digits, for example "42" becomes
            ' "000042"; an empty value leaves the text box unchanged.
            txtSoudanNo1.Text = Format(Val(sindanINFO.soudanNo1), "000000")
        End If
        ' A zero or negative ratio is replaced by 25, which is written both to tINFO and to the
        ' text box.
        If 0 < tINFO.Bairitu Then
            txtBairitu.Text = CStr(tINFO.Bairitu)
        Else
            tINFO.Bairitu = 25
            txtBairitu.Text = CStr(25)
        End If
    End Sub

    '***************************************
    '　関数名　：FrmReport_Load
    '　機能　　：フォームロード処理
    '　引数　　：sender As System.Object, e As System.EventArgs
    '　戻り値　：なし
    '　備考　　：
    '***************************************
    Private Sub FrmReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Loading stops and the form closes when any required input is missing, so
        ' setReportResultData only runs with the data it needs.
        If Not valiDationCheck() Then    '入力チェック
            Me.Close()
            Return
        End If

        setReportResultData()   '計算結果の再計算・キャッシングデータ（tmpReportInfo）への再格納処理

        Dim diagChild As SfrmOrgWallSet
        ' The dialog form is created only so that getBuzaiDat can load the timber section data;
        ' the form is never shown.
        diagChild = New SfrmOrgWallSet    '壁量用木材断面寸法　読込みのため呼び出し結果は不要

        diagChild.getBuzaiDat()
    End Sub
#End Region

#Region "必要耐力算定計算（3H　4H対応）"
    '***************************************
    '　関数名　：ExecNeedT
    '　機能　　：必要耐力算定計算クリック処理
    '　引数　　：
    '　戻り値　：boolean
    '　備考　　：　エラー処理あり
    '***************************************
    Private Function ExecNeedT() As Boolean
        ' Qrm values must be set before CalcNeedTperM runs; if either calculation returns False
        ' the function returns False without updating the labels.
        setQrm()    '各階判定用Qrm値の設定
        If (CalcNeedTperM()) Then    '比較法での各階ごと壁率・偏心率算定処理
            If CalcNeedT() Then   '各階用時に比較法と保有水平耐力計算法の結果を比較し、大きいほうをセット

                Dim Cj As Decimal
                ' The factor is 1.13 only for a multi-storey building with Keijou1 = 0; a single
                ' storey or any other Keijou1 gives 1.0. It is only displayed here.
                If tINFO.FlCnt = 0 Then
                    Cj = 1.0
                Else
                    If tINFO.Keijou1 = 0 Then
                        Cj = 1.13
                    Else
                        Cj = 1.0

                    End If
                End If
                Try
                    'フォームへの数値表示
                    lblKeijou1.Text = Format(Cj, "##0.00") '階数
                    lblS1.Text = Format(needTINFO.S1 + needTINFO.S1_ex, "##0.00")    '標準せん断力1Fの必要耐力
                    lblSt1.Text = Format(needTINFO.Qrm01, "##0.00") '簡易な検討（省令法）により算定した１m2あたりの必要耐力（kN）偏心率考慮後の必要耐力
                    lblQr1.Text = Format(needTINFO.Res1, "##0.00") '1F必要耐力(kN) CalcNeedTで算定した必要壁量

                    ' Second-floor labels are filled only when an upper floor exists and FlJudge
                    ' is True, which is when their values were calculated.
                    If 0 < tINFO.FlCnt And tINFO.FlJudge = True Then
                        lblKeijou2.Text = "1.00"
                        lblS2.Text = Format(needTINFO.S2 + needTINFO.S2_ex, "##0.00")    '標準せん断力2Fの必要耐力
                        lblSt2.Text = Format(needTINFO.Qrm02, "##0.00")   '簡易な検討（省令法）により算定した１m2あたりの必要耐力（kN）
                        lblQr2.Text = Format(needTINFO.Res2, "##0.00")      '2F必要耐力(kN) CalcNeedTで算定した必要壁量

                    End If
                    '表示処理
                    lblJiban.Text = Format(tInfo_Jiban(tINFO.Jiban), "##0.0")
                    lbltikei.Text = Format(tINFO.TiikiZ, "##0.0")
                    lblKonStc.Text = Format(tInfo_KonStr(tINFO.KonStc), "##0.0")
                    lblSnowVal.Text = Format(tINFO.SnowVal, "##0.0")
                Catch ex As Exception
                    MsgBoxErr("必要耐力算出時にエラーが発生しました。エラー詳細：" & ex.Message)
                    Return False
                End Try
                Return (True)
            End If
        End If
        Return False
    End Function
#End Region

#Region "低減係数e計算（4分割法）"
    '***************************************
    '　関数名　：ExecTeigenE_4S
    '　機能　　：低減係数eのための各必要耐力の算出（4分割法）
    '　引数　　：baseCnt As Integer
    '　戻り値　：Boolean
    '　備考　　：
    '***************************************
    Private Function ExecTeigenE_4S(ByVal baseCnt As Integer) As Boolean
        ' deTmp is filled by the Yuka selection below and is not read again in this function.
        Dim deTmp(3, 4) As Decimal                            '各軸方向の各必要耐力を格納する配列

        ' Any runtime error in this function jumps to the handler at the end, which shows the
        ' message and returns False.
        On Error GoTo Err_ExecTeigenE_4S


        ' The result is set to True first, so every early Exit Function, including the one at the
        ' floor-count check, returns True.
        ExecTeigenE_4S = True

        setQrm()                                               '各階判定用のQrm値の設定
        If Not CalcNeedTperM() Then
            Exit Function
        End If

        setE_4Sval()

        '低減係数eの用意的な表　それに応じた取得
        Select Case tINFO.Yuka
            Case 0 : deTmp = teigenE_4S_Yuka1
            Case 1 : deTmp = teigenE_4S_Yuka2
            Case 2 : deTmp = teigenE_4S_Yuka3
        End Select

        lblYuka.Text = tINFO.strYuka


        ' baseCnt is passed instead of tINFO.FlCnt so the calculation uses the real floor count.
        Call CalcE_4S(baseCnt)

        lblKaS1.Text = Format(needTINFO.A1_ka, "##0.000")
        lblKbS1.Text = Format(needTINFO.A1_kb, "##0.000")
        lblHaS1.Text = Format(needTINFO.A1_ha, "##0.000")
        lblHbS1.Text = Format(needTINFO.A1_hb, "##0.000")

        lblKaQr1.Text = Format(needTINFO.Res1_ka, "##0.00")
        lblKbQr1.Text = Format(needTINFO.Res1_kb, "##0.00")
        lblHaQr1.Text = Format(needTINFO.Res1_ha, "##0.00")
        lblHbQr1.Text = Format(needTINFO.Res1_hb, "##0.00")

        ' The X-direction sides (Ka, Kb) read the X wall table and the Y-direction sides (Ha, Hb)
        ' read the Y table; a final argument of 0 fills the Pw labels, while 1 is used below for
        ' the Pe labels.
        Call SetPwDetail(lblKaPw1, Wdt_X1, "X1A", 0)
        Call SetPwDetail(lblKbPw1, Wdt_X1, "X1B", 0)
        Call SetPwDetail(lblHaPw1, Wdt_Y1, "Y1A", 0)
        Call SetPwDetail(lblHbPw1, Wdt_Y1, "Y1B", 0)
        ' With Sindan 2, the other-element values come from the column tables; otherwise they come
        ' from the walls (SonotaT 1) or a ratio of the required strength (SonotaT 2).
        If tINFO.Sindan = 2 Then
            Call SetPeDetail(lblKaPe1, Cdt_X1, "X1A")
            Call SetPeDetail(lblKbPe1, Cdt_X1, "X1B")
            Call SetPeDetail(lblHaPe1, Cdt_Y1, "Y1A")
            Call SetPeDetail(lblHbPe1, Cdt_Y1, "Y1B")
        Else
            If tINFO.FlSonota Then
                If tINFO.SonotaT = 1 Then
                    Call SetPwDetail(lblKaPe1, Wdt_X1, "X1A", 1)
                    Call SetPwDetail(lblKbPe1, Wdt_X1, "X1B", 1)
                    Call SetPwDetail(lblHaPe1, Wdt_Y1, "Y1A", 1)
                    Call SetPwDetail(lblHbPe1, Wdt_Y1, "Y1B", 1)

                ElseIf tINFO.SonotaT = 2 Then
                    ' With SonotaT 2, Pe is the required strength times the area ratio: a Qr of
                    ' 10.00 and an AwX1 of 0.25 give 2.50.
                    lblKaPe1.Text = Format(Val(lblKaQr1.Text) * tINFO.AwX1, "##0.00")
                    lblKbPe1.Text = Format(Val(lblKbQr1.Text) * tINFO.AwX1, "##0.00")
                    lblHaPe1.Text = Format(Val(lblHaQr1.Text) * tINFO.AwY1, "##0.00")
                    lblHbPe1.Text = Format(Val(lblHbQr1.Text) * tINFO.AwY1, "##0.00")
                End If
            End If
        End If

        ' P is the wall value Pw plus the other elements Pe filled in above.
        lblKaP1.Text = Format(Val(lblKaPw1.Text) + Val(lblKaPe1.Text), "##0.000")
        lblKbP1.Text = Format(Val(lblKbPw1.Text) + Val(lblKbPe1.Text), "##0.000")
        lblHaP1.Text = Format(Val(lblHaPw1.Text) + Val(lblHaPe1.Text), "##0.000")
        lblHbP1.Text = Format(Val(lblHbPw1.Text) + Val(lblHbPe1.Text), "##0.000")

        ' The judgement ratio is P divided by Qr, for example 12.000 / 10.00 gives 1.20; a zero or
        ' negative Qr shows "0.00" instead of dividing.
        If Val(lblKaQr1.Text) > 0 Then
            lblKaJ1.Text = Format(Val(lblKaP1.Text) / Val(lblKaQr1.Text), "##0.00")
        Else
            lblKaJ1.Text = "0.00"
        End If
        If Val(lblKbQr1.Text) > 0 Then
            lblKbJ1.Text = Format(Val(lblKbP1.Text) / Val(lblKbQr1.Text), "##0.00")
        Else
            lblKbJ1.Text = "0.00"
        End If

        If Val(lblHaQr1.Text) > 0 Then
            lblHaJ1.Text = Format(Val(lblHaP1.Text) / Val(lblHaQr1.Text), "##0.00")
        Else
            lblHaJ1.Text = "0.00"
        End If
        If Val(lblHbQr1.Text) > 0 Then
            lblHbJ1.Text = Format(Val(lblHbP1.Text) / Val(lblHbQr1.Text), "##0.00")
        Else
            lblHbJ1.Text = "0.00"
        End If

        ' calkEKFL_4S combines the two side ratios of one direction: Ka and Kb give the X value,
        ' and Ha and Hb give the Y value.
        Dim calkEKFLres As Single
        calkEKFLres = calkEKFL_4S(Val(lblKaJ1.Text), Val(lblKbJ1.Text))
        lblXE1.Text = Format(calkEKFLres, "##0.000")
        calkEKFLres = calkEKFL_4S(Val(lblHaJ1.Text), Val(lblHbJ1.Text))
        lblYE1.Text = Format(calkEKFLres, "##0.000")

        ' The floor count here may have been temporarily zeroed by setReportResultData, which
        ' skips the whole second-floor section.
        If 0 >= tINFO.FlCnt Then Exit Function

        lblKaS2.Text = Format(needTINFO.A2_ka, "##0.000")
        lblKbS2.Text = Format(needTINFO.A2_kb, "##0.000")
        lblHaS2.Text = Format(needTINFO.A2_ha, "##0.000")
        lblHbS2.Text = Format(needTINFO.A2_hb, "##0.000")

        lblKaQr2.Text = Format(needTINFO.Res2_ka, "##0.000")
        lblKbQr2.Text = Format(needTINFO.Res2_kb, "##0.000")
        lblHaQr2.Text = Format(needTINFO.Res2_ha, "##0.000")
        lblHbQr2.Text = Format(needTINFO.Res2_hb, "##0.000")

        ' The second floor repeats the first-floor steps using the X2/Y2 tables, AwX2/AwY2 and the
        ' *2 labels.
        Call SetPwDetail(lblKaPw2, Wdt_X2, "X2A", 0)
        Call SetPwDetail(lblKbPw2, Wdt_X2, "X2B", 0)
        Call SetPwDetail(lblHaPw2, Wdt_Y2, "Y2A", 0)
        Call SetPwDetail(lblHbPw2, Wdt_Y2, "Y2B", 0)

        If tINFO.Sindan = 2 Then
            Call SetPeDetail(lblKaPe2, Cdt_X2, "X2A")
            Call SetPeDetail(lblKbPe2, Cdt_X2, "X2B")
            Call SetPeDetail(lblHaPe2, Cdt_Y2, "Y2A")
            Call SetPeDetail(lblHbPe2, Cdt_Y2, "Y2B")
        Else
            If tINFO.FlSonota Then
                If tINFO.SonotaT = 1 Then
                    Call SetPwDetail(lblKaPe2, Wdt_X2, "X2A", 1)
                    Call SetPwDetail(lblKbPe2, Wdt_X2, "X2B", 1)
                    Call SetPwDetail(lblHaPe2, Wdt_Y2, "Y2A", 1)
                    Call SetPwDetail(lblHbPe2, Wdt_Y2, "Y2B", 1)
                ElseIf tINFO.SonotaT = 2 Then
                    lblKaPe2.Text = Format(Val(lblKaQr2.Text) * tINFO.AwX2, "##0.00")
                    lblKbPe2.Text = Format(Val(lblKbQr2.Text) * tINFO.AwX2, "##0.00")
                    lblHaPe2.Text = Format(Val(lblHaQr2.Text) * tINFO.AwY2, "##0.00")
                    lblHbPe2.Text = Format(Val(lblHbQr2.Text) * tINFO.AwY2, "##0.00")
                End If
            End If
        End If

        lblKaP2.Text = Format(Val(lblKaPw2.Text) + Val(lblKaPe2.Text), "##0.000")
        lblKbP2.Text = Format(Val(lblKbPw2.Text) + Val(lblKbPe2.Text), "##0.000")
        lblHaP2.Text = Format(Val(lblHaPw2.Text) + Val(lblHaPe2.Text), "##0.000")
        lblHbP2.Text = Format(Val(lblHbPw2.Text) + Val(lblHbPe2.Text), "##0.000")

        If Val(lblKaQr2.Text) > 0 Then
            lblKaJ2.Text = Format(Val(lblKaP2.Text) / Val(lblKaQr2.Text), "##0.00")
        Else
            lblKaJ2.Text = "0.00"
        End If
        If Val(lblKbQr2.Text) > 0 Then
            lblKbJ2.Text = Format(Val(lblKbP2.Text) / Val(lblKbQr2.Text), "##0.00")
        Else
            lblKbJ2.Text = "0.00"
        End If

        If Val(lblHaQr2.Text) > 0 Then
            lblHaJ2.Text = Format(Val(lblHaP2.Text) / Val(lblHaQr2.Text), "##0.00")
        Else
            lblHaJ2.Text = "0.00"
        End If
        If Val(lblHbQr2.Text) > 0 Then
            lblHbJ2.Text = Format(Val(lblHbP2.Text) / Val(lblHbQr2.Text), "##0.00")
        Else
            lblHbJ2.Text = "0.00"
        End If

        calkEKFLres = calkEKFL_4S(Val(lblKaJ2.Text), Val(lblKbJ2.Text))
        lblXE2.Text = Format(calkEKFLres, "##0.000")
        calkEKFLres = calkEKFL_4S(Val(lblHaJ2.Text), Val(lblHbJ2.Text))
        lblYE2.Text = Format(calkEKFLres, "##0.000")

        Exit Function

' Reached only through On Error; Err.Description holds the message of the error that triggered the
' jump.
Err_ExecTeigenE_4S:
        MsgBoxErr("低減係数Eのための各必要耐力の算出（4分割法の場合）でエラーが発生しました。エラー詳細：" & Err.Description)
        Return False

    End Function

    ''' <summary>
    ''' Sorts a label's numeric value into five bands: below 0.33 gives 0, then 0.66 gives 1, 1.0
    ''' gives 2, 1.33 gives 3, and 1.33 or more gives 4; for example 1.2 gives 3. A negative value
    ''' matches no band and returns the default 0.
    ''' </summary>
    Private Function getTeigenEDetailNo(tmpTxt As Label) As Integer
        If 0 <= Val(tmpTxt.Text) And 0.33 > Val(tmpTxt.Text) Then
            getTeigenEDetailNo = 0
        ElseIf 0.33 <= Val(tmpTxt.Text) And 0.66 > Val(tmpTxt.Text) Then
            getTeigenEDetailNo = 1
        ElseIf 0.66 <= Val(tmpTxt.Text) And 1.0 > Val(tmpTxt.Text) Then
            getTeigenEDetailNo = 2
        ElseIf 1.0 <= Val(tmpTxt.Text) And 1.33 > Val(tmpTxt.Text) Then
            getTeigenEDetailNo = 3
        ElseIf 1.33 <= Val(tmpTxt.Text) Then
            getTeigenEDetailNo = 4
        End If
    End Function


#End Region

End Class
