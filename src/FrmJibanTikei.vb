''' <summary>
''' A dialog that records one choice in each of three groups of labels, along with a free-text box
''' per group. Each group is identified by the first five characters of its label names: "lblji",
''' "lblti" and "lblki". On load it redraws the marks and texts held in jibanINFO. Clicking a label
''' moves the "●" mark to it within its group. Save writes the marked label names and the texts back
''' to jibanINFO and closes. Close leaves jibanINFO as it was.
''' </summary>
Public Class FrmJibanTikei

#Region "ラベルのクリックイベント"

    Private Sub lblji01_Click(sender As Object, e As EventArgs) Handles lblji01.Click
        setCheckData(sender)
    End Sub

    Private Sub lblji02_Click(sender As Object, e As EventArgs) Handles lblji02.Click
        setCheckData(sender)
    End Sub

    Private Sub lblji03_Click(sender As Object, e As EventArgs) Handles lblji03.Click
        setCheckData(sender)
    End Sub

    Private Sub lblji04_Click(sender As Object, e As EventArgs) Handles lblji04.Click
        setCheckData(sender)
    End Sub

    Private Sub lblji05_Click(sender As Object, e As EventArgs) Handles lblji05.Click
        setCheckData(sender)
    End Sub

    Private Sub lblti01_Click(sender As Object, e As EventArgs) Handles lblti01.Click
        setCheckData(sender)
    End Sub

    Private Sub lblti02_Click(sender As Object, e As EventArgs) Handles lblti02.Click
        setCheckData(sender)
    End Sub

    Private Sub lblti03_Click(sender As Object, e As EventArgs) Handles lblti03.Click
        setCheckData(sender)
    End Sub

    Private Sub lblti04_Click(sender As Object, e As EventArgs) Handles lblti04.Click
        setCheckData(sender)
    End Sub

    Private Sub lblki01_Click(sender As Object, e As EventArgs) Handles lblki01.Click
        setCheckData(sender)
    End Sub

    Private Sub lblki02_Click(sender As Object, e As EventArgs) Handles lblki02.Click
        setCheckData(sender)
    End Sub

    Private Sub lblki03_Click(sender As Object, e As EventArgs) Handles lblki03.Click
        setCheckData(sender)
    End Sub

    Private Sub lblki04_Click(sender As Object, e As EventArgs) Handles lblki04.Click
        setCheckData(sender)
    End Sub

    Private Sub lblki05_Click(sender As Object, e As EventArgs) Handles lblki05.Click
        setCheckData(sender)
    End Sub

    Private Sub lblki06_Click(sender As Object, e As EventArgs) Handles lblki06.Click
        setCheckData(sender)
    End Sub

    Private Sub lblki07_Click(sender As Object, e As EventArgs) Handles lblki07.Click
        setCheckData(sender)
    End Sub

    ''' <summary>
    ''' The clicked label's five-character name prefix selects its group. For example, "lblti02"
    ''' gives "lblti", which clears lblti01 to lblti04 before lblti02 gets "●". This keeps a single
    ''' mark per group. The match uses IndexOf, so it covers any control whose name contains the
    ''' prefix. Only the form's direct child controls are scanned.
    ''' </summary>
    Private Sub setCheckData(target As Label)
        Dim targetL As String = Mid(target.Name, 1, 5)
        For Each ctl As Control In Me.Controls
            If ctl.Name.IndexOf(targetL) >= 0 Then
                ctl.Text = ""

            End If
        Next
        target.Text = "●"
    End Sub

#End Region

#Region "構造体への設定"

    ''' <summary>
    ''' Each group stores the name of its marked label, not an index, and setJibanInfo relies on
    ''' this to find the label again.
    ''' </summary>
    Private Sub setDataToStructure()
        jibanINFO.jibanName = getLblInfo("lblji")
        jibanINFO.jibanTxt = txtjiban.Text
        jibanINFO.tikeiName = getLblInfo("lblti")
        jibanINFO.tikeiTxt = txttikei.Text
        jibanINFO.kisoName = getLblInfo("lblki")
        jibanINFO.kisoTxt = txtkiso.Text

    End Sub

#End Region

#Region "設定したラベルの取得"
    ''' <summary>
    ''' Returns the first direct child of the form with the exact prefix and the text "●". If no
    ''' label in the group is marked, it returns Nothing.
    ''' </summary>
    Private Function getLblInfo(target As String) As String
        For Each ctl As Control In Me.Controls
            If Mid(ctl.Name, 1, 5) = target And ctl.Text = "●" Then
                Return ctl.Name
            End If
        Next
        Return Nothing
    End Function

#End Region

#Region "データの設定"
    ''' <summary>
    ''' In VB, a Nothing string compares equal to "". So a group with no stored selection is
    ''' skipped, and its text box is not filled either.
    ''' </summary>
    Private Sub setJibanInfo()
        If jibanINFO.jibanName <> "" Then
            getSelectedLbl(jibanINFO.jibanName)
            txtjiban.Text = jibanINFO.jibanTxt
        End If
        If jibanINFO.tikeiName <> "" Then
            getSelectedLbl(jibanINFO.tikeiName)
            txttikei.Text = jibanINFO.tikeiTxt
        End If

        If jibanINFO.kisoName <> "" Then
            getSelectedLbl(jibanINFO.kisoName)
            txtkiso.Text = jibanINFO.kisoTxt
        End If

    End Sub

    ''' <summary>
    ''' Only sets the mark and does not clear the others, which relies on the form's labels starting
    ''' unmarked.
    ''' </summary>
    Private Sub getSelectedLbl(targetName As String)
        For Each ctl As Control In Me.Controls
            If ctl.Name = targetName Then
                ctl.Text = "●"
                Exit For
            End If
        Next
    End Sub

#End Region

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The structure is filled before Close so the values are kept after the form is gone.
        ' Close does not end this handler, so the flag below is still set.
        setDataToStructure()
        Close()
        excelSaveFL = False

    End Sub


    ''' <summary>
    ''' Closes without calling setDataToStructure, so changes made in this session are dropped.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()

    End Sub

    Private Sub FrmJibanTikei_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        setJibanInfo()

        ' A "new" or empty file name leaves the title unchanged. Any other name is added to the
        ' title after " ■".
        If targetFileName = "new" Or targetFileName = "" Then


        Else
            Me.Text = Me.Text & " ■" & targetFileName
        End If


    End Sub

    Private Sub lblki08_Click(sender As Object, e As EventArgs) Handles lblki08.Click
        setCheckData(sender)

    End Sub
End Class
