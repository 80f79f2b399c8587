' Startup MDI parent that checks the install files, loads the entry list and the registered
' operator record, reads the INI settings and then opens FrmMenuMain as a child. Afterwards its
' toolbar drives the work cycle: create new data, open an Excel workbook, save, or open settings.
' The shared targetFileName marks the state: "" means nothing loaded, "new" means unsaved new
' data, and any other value is a workbook path. excelSaveFL records whether the current data was
' saved through the Save button, and the closing prompt depends on it.
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Text

Public Class StartParent

    Public Sub New()
        MyBase.New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ' メインメニューデータ
    Dim Section_Menu As String '設定中のメニュー項目[メニューアイテム名]
    Dim Section_Category As Integer

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread; the default instance from
    ''' My.Forms becomes the application's main window.
    ''' </summary>
    <STAThread()>
    Public Shared Sub Main()
        Application.Run(My.Forms.StartParent)
    End Sub

    '画面のロードイベント
    Private Sub StartParent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim frmMMain As FrmMenuMain

        'インストールの有無を確認します
        If Not checkInstall() Then
            '正常にインストールされていない場合、アプリケーションを終了します
            C_Trace.LogOut("ER", "このアプリケーションは正常にインストールされていません。アプリケーションを終了します。", True)
            Me.Dispose()
            Exit Sub
        End If
        'エントリー情報の読込
        setEntryList()

        ' setEntryList must run first, because chkRegInfo resolves the stored number through
        ' getSindanNoFromEntryData, which searches entryList.
        If Not chkRegInfo() Then
            MessageBox.Show("診断者氏名・登録Noの登録処理が行われていません。まず登録処理を行います。", "登録処理", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim frm As New FrmEntry
            frm.ShowDialog(Me)
            ' FrmEntry is expected to fill sindanINFO; if the number is still empty after the
            ' dialog closes, startup stops.
            If sindanINFO.sindanNo = "" Then
                MsgBoxErr("診断者氏名・登録Noが正しく登録されませんでした。アプリケーションを終了します")
                Me.Dispose()
                Exit Sub
            End If
        End If

        'INIファイルの読込
        If Not getIniDat() Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        '見出し画面を表示する
        frmMMain = New FrmMenuMain()
        ' The version label text is copied into the shared strVerInfo, so other forms can show it.
        strVerInfo = lblVerInfo.Text
        With frmMMain
            .AutoSize = True
            .MdiParent = Me
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Returns True only when the file exists, is parsed without an exception, and yields both a
    ''' name and a number that matches entryList; any exception returns False.
    ''' </summary>
    Private Function chkRegInfo() As Boolean
        Dim dirPath As String = Application.StartupPath
        Dim fileName As String = "regWhite.dat"
        Dim strSR As StreamReader = Nothing
        Dim strLine As String

        Dim asccData() As String
        Dim i, recCtr As Integer
        Dim strInfo(2) As String

        '戻り値にデフォルトセット
        recCtr = 0
        Try
            If Not System.IO.File.Exists(dirPath & "\" & fileName) Then
                '該当ファイルが存在しない
                Return False

            Else
                'データ設定
                strSR = New StreamReader(dirPath & "\" & fileName, System.Text.Encoding.UTF8)
                strLine = strSR.ReadLine
                Do While Not strLine Is Nothing
                    ' Each line has the form key=codes, where the part after "=" is a
                    ' comma-separated list of character codes ending in a comma. For "k=65,66,"
                    ' the split gives ["65","66",""], and the loop to Length-2 skips the trailing
                    ' empty item and builds "AB". A line without "=" throws and makes the function
                    ' return False.
                    asccData = strLine.Split("=")(1).Split(",")
                    For i = 0 To asccData.Length - 2
                        strInfo(recCtr) = strInfo(recCtr) & Chr(CInt(asccData(i)))
                    Next
                    recCtr = recCtr + 1
                    strLine = strSR.ReadLine
                Loop

                sindanINFO.sindanNo = strInfo(0)
                sindanINFO.sindanName = strInfo(1)
                '該当データからのみ診断NO取得に変更 2014.04.18
                sindanINFO.sindanNo = getSindanNoFromEntryData(strInfo(0), strInfo(1))

                If sindanINFO.sindanNo = "" Or sindanINFO.sindanName = "" Then
                    Return False
                End If

            End If

        Catch oExcept As Exception
            Return False
        Finally
            If Not strSR Is Nothing Then strSR.Close()
        End Try

        Return True

    End Function


    'インストールされているかどうかのチェックを行います
    Private Function checkInstall() As Boolean
        ' Every check runs even after one fails, and any single missing file makes the result
        ' False. Dir returns "" when the file is absent.
        Dim iRet As Boolean = True

        'DRADETIX.iniチェック
        If Dir(Application.StartupPath + "\DRADETIX.ini", FileAttribute.Normal) = "" Then
            iRet = False
        End If

        '名前リストチェック
        If Dir(Application.StartupPath + "\NameList.ini", FileAttribute.Normal) = "" Then
            iRet = False
        End If

        'テンプレートチェック
        If Dir(Application.StartupPath + "\ORIGINAL_GEN.xltx", FileAttribute.Normal) = "" Then
            iRet = False
        End If
        If Dir(Application.StartupPath + "\OutImage_GEN.xltx", FileAttribute.Normal) = "" Then
            iRet = False
        End If

        Return iRet
    End Function

    Private Sub MenuFile_LogIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuFile_End_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Looks for an existing MDI child by form Name and, when TextStr is given, also by its
    ''' caption. On the first match it restores the form if it is minimized, activates it and
    ''' returns True, so the caller does not create a duplicate.
    ''' </summary>
    Private Function checkActiveChildren(ByVal frmChildren As String, Optional ByVal TextStr As String = "") As Boolean
        Dim frm As Form

        For Each frm In Me.MdiChildren
            If frm.Name = frmChildren And TextStr <> "" Then
                If TextStr = frm.Text Then
                    If frm.WindowState = FormWindowState.Minimized Then
                        frm.WindowState = FormWindowState.Normal
                    End If
                    frm.Activate()
                    Return True
                End If
            ElseIf frm.Name = frmChildren And TextStr = "" Then
                If frm.WindowState = FormWindowState.Minimized Then
                    frm.WindowState = FormWindowState.Normal
                End If
                frm.Activate()
                Return True
            End If
        Next frm
        Return False
    End Function

    'アプリケーション終了直前の処理
    Private Sub StartParent_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim iAns As Integer

        ' The prompt appears only when a workbook is loaded and has not been saved with the Save
        ' button. Any answer other than No calls saveExcelFile, and closing is never cancelled
        ' here.
        If targetFileName <> "new" And targetFileName <> "" Then
            If excelSaveFL = False Then
                iAns = MsgBoxYN("データをExcelに保存しますか？", "Q")
                If iAns = MsgBoxResult.No Then
                Else
                    '現在表示中のデータをExcelファイルに更新します
                    saveExcelFile()
                End If
            End If

        End If

    End Sub

    'ツールバーのボタンクリック時の処理
    Private Sub ToolBar_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar.ButtonClick
        Dim iAns As Integer
        Dim strChildren As String

        strChildren = e.Button.Text

        ' The branch is chosen by the button's display text, so the labels must match the case
        ' strings exactly, including the spacing and half-width characters.
        Select Case strChildren
            Case "ﾒﾆｭｰ"
                If checkActiveChildren("FrmMenuMain") Then
                Else
                    Dim frmMMain As New FrmMenuMain()
                    With frmMMain
                        .MdiParent = Me
                        .Show()
                    End With
                End If
            Case "新 規"
                ' Before switching to new data, the user may save the loaded workbook; this is
                ' skipped for unsaved "new" data, which has no file to update.
                If Len(targetFileName) > 0 And targetFileName <> "new" Then
                    iAns = MsgBoxYN("現在表示中のデータをExcelに保存しますか？", "Q")
                    If iAns = MsgBoxResult.Yes Then
                        '現在表示中のデータをExcelファイルに更新します
                        If saveExcelFile() Then MsgBoxYN(targetFileName + "にデータを保存しました。", "INFO")
                    End If
                End If

                ' Globals are released before the state is set to "new", so FrmInfo starts from
                ' empty data.
                Call releaseGlobals()
                targetFileName = "new"

                Dim infoForm As New FrmInfo
                infoForm.ShowDialog(Me)
                infoForm.Dispose()
                'Saveファイルかどうかのフラグクリア
                excelSaveFL = False
            Case "開  く"

                If targetFileName <> "new" And targetFileName <> "" Then
                    iAns = MsgBoxYN("現在表示中のデータをExcelに保存しますか？", "Q")
                    If iAns = MsgBoxResult.Yes Then
                        '現在表示中のデータをExcelファイルに更新します
                        If saveExcelFile() Then MsgBoxYN(targetFileName + "にデータを保存しました。", "INFO")
                    End If
                End If

                ' The name is cleared before the globals are released; if the file dialog is
                ' cancelled or the read fails, the form stays in the "nothing loaded" state.
                targetFileName = ""
                Call releaseGlobals()

                If Not setTargetFile() Then
                    Exit Sub
                End If

                '建物所在地・調査者欄の入力画面を表示する
                Dim infoForm As New FrmInfo
                infoForm.ShowDialog(Me)
                infoForm.Dispose()

                'Saveファイルかどうかのフラグクリア
                excelSaveFL = False

            Case "保 存"
                ' Saving requires loaded data or "new" data. SaveDataAsNew runs before
                ' saveExcelFile, and the saved flag is set only after both succeed.
                If targetFileName = "" Then
                    MsgBoxErr("データが存在しません。")
                    Exit Sub
                End If

                If SaveDataAsNew(SaveFileDialog) = False Then
                    Exit Sub
                End If
                'Excelファイルを更新します
                If Not saveExcelFile() Then Exit Sub
                MsgBoxYN(targetFileName + "にデータを保存しました。", "INFO")
                'Saveファイルかどうかのフラグセット
                excelSaveFL = True
            Case "設 定"

                Dim frmM As New BFrmInit()
                frmM.ShowDialog(Me)
                frmM.Dispose()

        End Select

    End Sub

    'Excelファイルを選択し、そのデータを読み込む
    Private Function setTargetFile() As Boolean

        Try
            ' FilterIndex 2 preselects the .xlsx filter. The extension test uses InStr, so any
            ' path that contains ".xls" is accepted.
            With OpenFileDialog
                .Title = "ファイル名を指定して下さい"
                .Filter = "旧EXCELファイル(*.xls)|*.xls|新EXCELファイル(*.xlsx)|*.xlsx"
                .DefaultExt = "xlsx"
                .FilterIndex = 2

                If .ShowDialog() = DialogResult.OK Then
                    If InStr(LCase(.FileName), ".xls") > 0 Or InStr(LCase(.FileName), ".xlsx") > 0 Then
                        ' targetFileName is assigned before the workbook is read and is reset to
                        ' "" if reading fails, so a failed open leaves no file selected.
                        targetFileName = .FileName
                        If setDataToINFO() = False Then
                            targetFileName = ""
                            Return False
                        End If
                        Return True
                    Else
                        MsgBoxErr("指定できるのはEXCELファイル（*.xlsまたは.xlsx）です。正しいファイルを指定して下さい")
                        Return False
                    End If
                Else
                    Return False
                End If
            End With
        Catch oExcept As Exception
            ' Exceptions from the dialog or from reading are logged and reported as a failed open.
            C_Trace.LogOut("ER", "ファイルOPEN時にエラーが発生しました。詳細：" & oExcept.Message + vbCrLf, True)
            Return False
        End Try

    End Function

    '指定したExcelファイルのデータをINFOに設定する関数
    Private Function setDataToINFO() As Boolean
        Dim iRet As Boolean

        'データをINFOに格納
        iRet = readExcelFile()
        If iRet = False Then
            Return False
        Else
            Return True
        End If

    End Function

    '診断者台帳リストのデータから診断者No[6桁]を取得します
    Function getSindanNoFromEntryData(datNo As String, datName As String) As String
        Dim i As Integer
        Dim wkStr As String
        Dim retStr As String
        retStr = ""

        '全角スペースを除去
        wkStr = Replace(datName, "　", "")
        For i = 0 To entryList.Length - 1
            ' Only the first six characters of each number are compared, and the first match wins.
            ' The full entryNo is returned, and "" is returned when there is no match.
            If VB.Left(datNo, 6) = VB.Left(entryList(i).entryNo, 6) And wkStr = entryList(i).entryName + entryList(i).entryName2 Then
                retStr = entryList(i).entryNo
                Exit For
            End If
        Next

        getSindanNoFromEntryData = retStr

    End Function

End Class
