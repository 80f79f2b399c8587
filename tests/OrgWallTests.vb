''' <summary>
''' Original wall members, set from the wall screen's 部材設定: BUZAI.ini is rewritten on every
''' change and read back when the wall screen opens, and the members are found by the wall lookup
''' the wall detail's choices use.
''' </summary>
Public Class OrgWallTests
    ''' <summary>
    ''' Fills the member fields and saves in one step. Each call raises a save confirmation, so the
    ''' caller passes one Yes per call, plus an OK where the entry is refused; a category of -1
    ''' leaves the combo with nothing selected.
    ''' </summary>
    Private Shared Sub Fill(ByVal f As SfrmOrgWallSet, ByVal code As String, ByVal name As String, ByVal kijun As String, ByVal category As Integer)
        f.txtCode.Text = code
        f.txtName.Text = name
        f.txtKijun.Text = kijun
        f.cmbCategory.SelectedIndex = category
        f.btnSave.PerformClick()
    End Sub

    ''' <summary>Opens the wall screen, clicks 部材設定 and works on the member form it shows.</summary>
    Private Shared Sub OnMembers(ByVal menu As FrmMenuMain, ByVal work As Action(Of SfrmOrgWallSet), ByVal ParamArray answers() As Reply)
        ' The FrmWallT handler goes first, followed by the answers for message boxes that work
        ' raises, in the order they appear.
        Dim all As New List(Of Reply)
        all.Add(OnDialog(Of FrmWallT)(Sub(w)
                                          w.btnBuzai.PerformClick()
                                          ' Last() takes the member form opened by the click,
                                          ' found among the open forms once PerformClick has
                                          ' returned.
                                          Dim f = Application.OpenForms.OfType(Of SfrmOrgWallSet).Last()
                                          work(f)
                                          ' Both forms are closed here so that the menu click
                                          ' inside Ui.Run can return.
                                          f.Close()
                                          w.Close()
                                      End Sub))
        all.AddRange(answers)
        Ui.Run(Sub() menu.btnGKabe.PerformClick(), all.ToArray())
    End Sub

    Private Shared Function StartWithoutMembers() As FrmMenuMain
        ' Deleting BUZAI.ini and resizing wallListOrg to 51 empty slots (indices 0 to 50) removes
        ' members left by earlier tests.
        System.IO.File.Delete(DRADETIX_BuzaiFile)
        ReDim wallListOrg(50)
        Return OpenMenu(1, "20")
    End Function

    <Fact>
    Public Sub MembersAreAddedEditedDeletedWrittenAndReadBack()
        Dim menu = StartWithoutMembers()
        Dim edited As String
        OnMembers(menu, Sub(f)
                            ' This code is entered in lower case and reads back as A001; category
                            ' index 2 reads back as 外壁.
                            Fill(f, "a001", "独自壁A", "2.5", 2)
                            Fill(f, "A002", "独自壁B", "1.2", 3)
                        End Sub, Answer(DialogResult.Yes), Answer(DialogResult.Yes))
        ' Opened again: the members come back from BUZAI.ini.
        OnMembers(menu, Sub(f)
                            f.gdBuzai.CurrentRowIndex = 0
                            ' Double-clicking the current row loads that member into the fields
                            ' for editing.
                            Raise(f.gdBuzai, "OnDoubleClick")
                            edited = f.txtCode.Text & "," & f.cmbCategory.Text
                            f.txtKijun.Text = "3.0"
                            ' Saving 3.0 is written as KIJUNT=3. Deleting row 1 then removes A002,
                            ' which leaves a single line in the file.
                            f.btnSave.PerformClick()
                            f.gdBuzai.CurrentRowIndex = 1
                            f.btnDel.PerformClick()
                        End Sub,
                  Answer(DialogResult.Yes), Answer(DialogResult.Yes))
        Assert.Equal("A001,外壁", edited)
        Assert.Equal({"CODE=A001,KIJUNT=3,NM=独自壁A,CATEGORY=2"}, System.IO.File.ReadAllLines(DRADETIX_BuzaiFile))

        ' The wall screen reads the file again when it opens.
        ReDim wallListOrg(50)
        ' wallListOrg was emptied just before this, so the lookups below can only succeed if the
        ' wall screen reloads BUZAI.ini when it opens.
        Ui.Run(Sub() menu.btnGKabe.PerformClick(), OnDialog(Of FrmWallT)(Sub(w) w.Close()))
        menu.Close()
        Assert.Empty(Messages)
        Dim wall = getWallListGData("A001")
        Assert.Equal("独自壁A", wall.name)
        Assert.Equal(3D, wall.kijunT)
        Assert.Equal(2, wall.orgCategory)
        ' A deleted code looks up as an empty code.
        Assert.Equal("", getWallListGData("A002").code)
    End Sub

    <Fact>
    Public Sub SavingAKnownCodeEditsThatMemberWhicheverRowIsCurrent()
        Dim menu = StartWithoutMembers()
        OnMembers(menu, Sub(f)
                            Fill(f, "A001", "独自壁A", "2.5", 2)
                            Fill(f, "A002", "独自壁B", "1.2", 3)
                            f.gdBuzai.CurrentRowIndex = 1
                            ' Row 1 (A002) is current, but the code A001 already exists, so A001
                            ' is rewritten and A002 stays as it was.
                            Fill(f, "A001", "独自壁C", "3.0", 2)
                        End Sub, Answer(DialogResult.Yes), Answer(DialogResult.Yes), Answer(DialogResult.Yes))
        menu.Close()
        Assert.Equal({"CODE=A001,KIJUNT=3,NM=独自壁C,CATEGORY=2", "CODE=A002,KIJUNT=1.2,NM=独自壁B,CATEGORY=3"},
                     System.IO.File.ReadAllLines(DRADETIX_BuzaiFile))
    End Sub

    <Fact>
    Public Sub MembersWithoutCodeWithAFixedCodeANonNumericStrengthOrNoCategoryAreRefused()
        Dim menu = StartWithoutMembers()
        OnMembers(menu, Sub(f)
                            Fill(f, "", "独自壁", "2.5", 2)
                            ' G100 is refused as already registered: the lookup below finds it
                            ' among the fixed walls, with orgCategory -1.
                            Fill(f, "G100", "独自壁", "2.5", 2)
                            Fill(f, "A001", "独自壁", "2.5kN", 2)
                            Fill(f, "A001", "独自壁", "2.5", -1)
                        End Sub,
                  Answer(DialogResult.Yes), Answer(DialogResult.OK),
                  Answer(DialogResult.Yes), Answer(DialogResult.OK),
                  Answer(DialogResult.Yes), Answer(DialogResult.OK),
                  Answer(DialogResult.Yes), Answer(DialogResult.OK))
        menu.Close()
        Assert.Equal({"コードは必須です", "G*** は既に登録済のコードです。他のコードをセットして下さい", "基準耐力数値のみです", "カテゴリは必須です"},
                     Messages.Where(Function(m) Not m.StartsWith("部材情報を保存")))
        ' Every entry was refused, so nothing was written and the file does not exist.
        Assert.False(System.IO.File.Exists(DRADETIX_BuzaiFile))
        Assert.Equal("G100", getWallListGData("G100").code)
        Assert.Equal(-1, getWallListGData("G100").orgCategory)
    End Sub
End Class
