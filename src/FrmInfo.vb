''' <summary>
''' Edits the building and diagnosis settings held in the shared tINFO and sindanINFO structures.
''' Load fills the choice lists from shared tables, then setInfoData copies the stored values into
''' the controls, and typing a year refreshes its wareki label through getWareki. The save button
''' runs DatValidate, lets setDataToStructure write the controls back and closes; the close button
''' copies nothing. Combo boxes round-trip through SelectedIndex, so stored choices are list
''' positions rather than text.
''' </summary>
Public Class FrmInfo

    Private Sub FrmInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '選択項目の設定
        cmbKeijou1.Items.AddRange(tInfo_StrKeijou)
        ' All three shape boxes share one list, so Keijou1 to Keijou3 index the same table.
        cmbKeijou2.Items.AddRange(tInfo_StrKeijou)
        cmbKeijou3.Items.AddRange(tInfo_StrKeijou)
        cmbKonStc.Items.AddRange(tinfo_StrKonStr)
        For i As Integer = 0 To tInfo_KisoStr.Length - 1
            ' Item i joins tInfo_KisoCode(i) to tInfo_KisoStr(i), so the code array must be at
            ' least as long; the same index recovers the code on save.
            cmbKiso.Items.Add(tInfo_KisoCode(i) & "：" & tInfo_KisoStr(i))
        Next
        For i As Integer = 0 To tInfo_Yuka.Length - 1
            cmbYuka.Items.Add(tInfo_YukaCode(i) & "：" & tInfo_Yuka(i))
        Next
        cmbNeedTHouhou.Items.AddRange(tinfo_NeedTHouhou)

        ' The lists must be filled first, because setInfoData selects items by index and an index
        ' past the list end throws.
        setInfoData()

        ' "new" and an empty name both leave the title unchanged.
        If targetFileName = "new" Or targetFileName = "" Then
        Else
            Me.Text = Me.Text & " ■" & targetFileName
        End If

    End Sub

#Region "データの設定"
    ''' <summary>
    ''' Shows tINFO and the diagnoser fields kept with it. Sindan, Keisan, NeedTHouhou, Zoukai and
    ''' SonotaT count from 1, the other choices from 0; an unset 0 shows the first item.
    ''' </summary>
    Private Sub setInfoData()
        txtName.Text = tINFO.Name
        txtPlace.Text = tINFO.Place
        txtPlace2.Text = tINFO.Place2
        txtYear.Text = tINFO.tYear
        txtMonth.Text = tINFO.tMonth
        txtTiku.Text = tINFO.Tiku
        ' The stored index is used as is. It must fall inside the designer's item list, and -1
        ' leaves the box unselected.
        cmbFlCnt.SelectedIndex = tINFO.FlCnt
        chkFlJudge.Checked = tINFO.FlJudge
        cmbSiyou.SelectedIndex = tINFO.Siyou
        cmbYane.SelectedIndex = tINFO.Yane
        txtTiikiZ.Text = CStr(tINFO.TiikiZ)
        cmbJiban.SelectedIndex = tINFO.Jiban
        cmbKeijou1.SelectedIndex = tINFO.Keijou1
        cmbKeijou2.SelectedIndex = tINFO.Keijou2
        cmbKeijou3.SelectedIndex = tINFO.Keijou3
        txtSnowH.Text = CStr(tINFO.SnowH)
        txtSnowVal.Text = CStr(tINFO.SnowVal)
        cmbKonStc.SelectedIndex = tINFO.KonStc
        cmbKiso.SelectedIndex = tINFO.Kiso
        cmbYuka.SelectedIndex = tINFO.Yuka

        ' Math.Max maps both 0 and 1 to the first item. For example, Sindan 2 selects index 1.
        cmbSindan.SelectedIndex = Math.Max(tINFO.Sindan, 1) - 1
        cmbKeisan.SelectedIndex = Math.Max(tINFO.Keisan, 1) - 1
        cmbNeedTHouhou.SelectedIndex = Math.Max(tINFO.NeedTHouhou, 1) - 1
        cmbZoukai.SelectedIndex = Math.Max(tINFO.Zoukai, 1) - 1
        txtZoukaiYear.Text = tINFO.ZoukaiYear
        ' An unset ratio shows 25, as the report does.
        If 0 < tINFO.Bairitu Then
            txtBairitu.Text = CStr(tINFO.Bairitu)
        Else
            txtBairitu.Text = CStr(25)
        End If
        chkFlSonota.Checked = tINFO.FlSonota
        cmbSonotaT.SelectedIndex = Math.Max(tINFO.SonotaT, 1) - 1
        ' Setting txtYear above raises TextChanged, so the wareki label is already filled during
        ' load.
        chkFlMukX1.Checked = tINFO.FlMukX1
        chkFlMukY1.Checked = tINFO.FlMukY1
        chkFlMukX2.Checked = tINFO.FlMukX2
        chkFlMukY2.Checked = tINFO.FlMukY2
        txtAwX1.Text = CStr(tINFO.AwX1)
        txtAwY1.Text = CStr(tINFO.AwY1)
        txtAwX2.Text = CStr(tINFO.AwX2)
        txtAwY2.Text = CStr(tINFO.AwY2)

        txtChouName.Text = sindanINFO.chouName
        txtNyuName.Text = sindanINFO.nyuName
        txtSoudanNo2.Text = sindanINFO.soudanNo2
        txtKenName.Text = sindanINFO.kenName
        txtSoudanNo3.Text = sindanINFO.soudanNo3
    End Sub
#End Region

#Region "構造体への設定"
    Private Sub setDataToStructure()
        tINFO.Name = txtName.Text
        tINFO.Place = txtPlace.Text
        tINFO.Place2 = txtPlace2.Text
        tINFO.tYear = txtYear.Text
        ' The era text is derived from the year text at save time, with the same function that
        ' feeds the label.
        tINFO.Wareki = getWareki(txtYear.Text)
        tINFO.tMonth = txtMonth.Text
        tINFO.Tiku = txtTiku.Text
        tINFO.FlCnt = cmbFlCnt.SelectedIndex
        tINFO.strFlCnt = cmbFlCnt.Text
        tINFO.FlJudge = chkFlJudge.Checked
        tINFO.Siyou = cmbSiyou.SelectedIndex
        tINFO.strSiyou = cmbSiyou.Text
        tINFO.Yane = cmbYane.SelectedIndex
        ' CDec is reached only after DatValidate has checked that the text is numeric.
        tINFO.TiikiZ = CDec(txtTiikiZ.Text)
        tINFO.Jiban = cmbJiban.SelectedIndex
        tINFO.Keijou1 = cmbKeijou1.SelectedIndex
        tINFO.Keijou2 = cmbKeijou2.SelectedIndex
        tINFO.Keijou3 = cmbKeijou3.SelectedIndex
        tINFO.SnowH = CDec(txtSnowH.Text)
        tINFO.SnowVal = CDec(txtSnowVal.Text)
        tINFO.KonStc = cmbKonStc.SelectedIndex
        tINFO.Kiso = cmbKiso.SelectedIndex
        ' The code is taken by the selected index, the same index that built the item text on
        ' load.
        tINFO.strKiso = tInfo_KisoCode(cmbKiso.SelectedIndex)
        tINFO.Yuka = cmbYuka.SelectedIndex
        tINFO.strYuka = tInfo_YukaCode(cmbYuka.SelectedIndex)

        ' Adding 1 undoes the -1 from setInfoData, so an unselected box (-1) stores 0.
        tINFO.Sindan = cmbSindan.SelectedIndex + 1
        tINFO.Keisan = cmbKeisan.SelectedIndex + 1
        tINFO.NeedTHouhou = cmbNeedTHouhou.SelectedIndex + 1
        tINFO.Zoukai = cmbZoukai.SelectedIndex + 1
        tINFO.ZoukaiYear = txtZoukaiYear.Text
        ' CInt rounds half to even, so "24.5" stores 24 and "25.5" stores 26.
        tINFO.Bairitu = CInt(txtBairitu.Text)
        tINFO.FlSonota = chkFlSonota.Checked
        tINFO.SonotaT = cmbSonotaT.SelectedIndex + 1
        tINFO.FlMukX1 = chkFlMukX1.Checked
        tINFO.FlMukY1 = chkFlMukY1.Checked
        tINFO.FlMukX2 = chkFlMukX2.Checked
        tINFO.FlMukY2 = chkFlMukY2.Checked
        tINFO.AwX1 = CSng(txtAwX1.Text)
        tINFO.AwY1 = CSng(txtAwY1.Text)
        tINFO.AwX2 = CSng(txtAwX2.Text)
        tINFO.AwY2 = CSng(txtAwY2.Text)

        sindanINFO.chouName = txtChouName.Text
        sindanINFO.nyuName = txtNyuName.Text
        sindanINFO.soudanNo2 = txtSoudanNo2.Text
        sindanINFO.kenName = txtKenName.Text
        sindanINFO.soudanNo3 = txtSoudanNo3.Text
    End Sub
#End Region

#Region "入力チェック"
    ''' <summary>
    ''' The name is required, since the other screens refuse to open without it. The numeric
    ''' fields are stored as numbers and read back from the data file with CInt/CDec, so each must
    ''' hold one. The first failure focuses its box and stops.
    ''' </summary>
    Private Function DatValidate() As Boolean

        DatValidate = False

        If txtName.Text = "" Then
            MsgBoxErr("物件名を入力して下さい")
            txtName.Focus()
            Exit Function
        End If

        ' txtTiku is stored as text but must still be numeric. The array order sets which box gets
        ' focus first.
        For Each txt As TextBox In New TextBox() {txtTiku, txtTiikiZ, txtSnowH, txtSnowVal, txtBairitu, txtAwX1, txtAwY1, txtAwX2, txtAwY2}
            If Not IsNumeric(txt.Text) Then
                MsgBoxErr("数値を入力して下さい")
                txt.Focus()
                Exit Function
            End If
        Next

        DatValidate = True

    End Function
#End Region

    Private Sub txtYear_TextChanged(sender As Object, e As EventArgs) Handles txtYear.TextChanged
        lblWareki.Text = getWareki(txtYear.Text)
    End Sub

    ''' <summary>
    ''' The form's input reaches tINFO only through this button.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If DatValidate() = False Then Exit Sub

        ' The values are copied before Close, and Close does not end this handler, so the flag
        ' below is still set.
        setDataToStructure()
        Close()
        excelSaveFL = False

    End Sub

    ''' <summary>
    ''' Closes without copying to tINFO, so edits on this form are discarded.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()

    End Sub
End Class
