''' <summary>
''' Holds module-wide lookup tables: the row layouts, the fixed-size Public arrays, Sub procedures
''' that fill those arrays with constant rows, and Function lookups that find one row by its code.
''' Data flows one way. setKjList, setHashiraList and setwallListG write their arrays, and the
''' lookups only read them, so the matching fill Sub must run before a lookup or a non-empty code
''' finds nothing. getWallListGData searches wallListG and then wallListOrg, getWallListPData
''' searches wallListP, and getHashiraListData searches hashiraList and also reports the matching
''' index. Each lookup uses a linear search and builds a fresh Structure value field by field, so
''' callers get a copy. When nothing matches, a lookup returns empty strings and zeros instead of
''' raising an error.
''' </summary>
Module M_List
    ''' <summary>
    ''' One row of hashiraList, keyed by Code. Zai, Leng, W_P and Shoukei are stored as display text
    ''' such as "1.2m未満", not as numbers, so a range cannot be compared numerically from this
    ''' record. C_P and C_S are the row's two Decimal values.
    ''' </summary>
    Structure HASHIRA_LIST
        Dim Code As String
        Dim Zai As String
        Dim Leng As String
        Dim W_P As String
        Dim Shoukei As String
        Dim C_P As Decimal
        Dim C_S As Decimal
    End Structure
    ''' <summary>
    ''' Result shape of getWallListGData. orgCategory is -1 when the row came from wallListG and is
    ''' copied from category when it came from wallListOrg. No procedure in this module writes douT,
    ''' so lookups always return it as 0.
    ''' </summary>
    Structure WALL_LIST_G
        Dim code As String
        Dim name As String
        Dim kijunT As Decimal
        Dim douT As Decimal
        ''' <summary>
        ''' After a miss, orgCategory is 0, because the result starts as Nothing and the not-found
        ''' branch does not assign this field.
        ''' </summary>
        Dim orgCategory As Integer

    End Structure
    ''' <summary>
    ''' Row layout of wallListOrg. getWallListGData stops at the first row whose code is empty, so
    ''' rows must be packed from index 0 with no gaps for later rows to be found.
    ''' </summary>
    Structure WALL_LIST_O
        Dim code As String
        Dim name As String
        Dim kijunT As Decimal
        Dim douT As Decimal
        Dim category As Integer
    End Structure
    ''' <summary>
    ''' Row layout of wallListP. getWallListPData copies only code, name, kijunT and gousei into its
    ''' result, so danmen, kugi, kugiNum and kanamono come back as Nothing even on a match.
    ''' </summary>
    Structure WALL_LIST_P
        Dim code As String
        Dim name As String
        Dim kijunT As Decimal
        Dim gousei As Decimal
        Dim danmen As String
        Dim kugi As String
        Dim kugiNum As String
        Dim kanamono As String
    End Structure
    ''' <summary>
    ''' Row layout of yukaList, which is keyed by the Integer no rather than by a string code like
    ''' the other tables.
    ''' </summary>
    Structure YUKA_LIST
        Dim no As Integer
        Dim detail As String
        Dim bairitu As Decimal
    End Structure
    ''' <summary>
    ''' Four Single values in ascending order. Because it uses an array initializer, it is populated
    ''' when the module initializes and needs no set Sub.
    ''' </summary>
    Public kjTargetP As Single() = {2, 3, 5, 7}
    ''' <summary>
    ''' A VB upper bound of 47 gives 48 slots, 0 through 47. setwallListG fills 0 through 46, and
    ''' getWallListGData searches 0 to UBound-1, which is the same 0 through 46, so slot 47 is
    ''' neither filled nor searched.
    ''' </summary>
    Public wallListG(47) As WALL_LIST_G
    ''' <summary>
    ''' 104 slots, 0 through 103. getWallListPData walks every one of them with a hard-coded bound,
    ''' so changing this size means changing that loop too.
    ''' </summary>
    Public wallListP(103) As WALL_LIST_P
    ''' <summary>
    ''' 51 slots. getWallListGData searches indices 0 through 49 and ends early at the first empty
    ''' code.
    ''' </summary>
    Public wallListOrg(50) As WALL_LIST_O
    Public yukaList(23) As YUKA_LIST
    ''' <summary>
    ''' 91 slots. setHashiraList fills 0 through 89 with codes C100 through C189, and
    ''' getHashiraListData searches exactly 0 through 89 with a hard-coded bound.
    ''' </summary>
    Public hashiraList(90) As HASHIRA_LIST
    ''' <summary>
    ''' The declared bounds give 5×5×4 elements for kjListH and kjList1F and 5×5 for kjList2F.
    ''' setKjList fills only indices 0–3 of the first two dimensions (and 0–2 of the third), so
    ''' every other element keeps its default of 0, and a read outside the filled range returns 0
    ''' rather than failing.
    ''' </summary>
    Public kjListH(4, 4, 3), kjList1F(4, 4, 3), kjList2F(4, 4) As Single
    ''' <summary>
    ''' Writes fixed entries into the three Single tables. In both three-dimensional tables, element
    ''' (i,0,0) is 1.0 for every i. Values never rise as the second index grows with i and k fixed,
    ''' nor as k grows with i and the second index fixed. Second indices 2 and 3 always hold the
    ''' same value, and that value does not change with k.
    ''' </summary>
    Sub setKjList()
        ' Entries are grouped by first index, then by third index, with the second index running
        ' 0–3 inside each group. For example, kjListH(2,1,0), (2,1,1) and (2,1,2) step down 0.85,
        ' 0.7, 0.65.
        kjListH(0, 0, 0) = 1.0
        kjListH(0, 1, 0) = 1.0
        kjListH(0, 2, 0) = 0.7
        kjListH(0, 3, 0) = 0.7

        kjListH(0, 0, 1) = 0.85
        kjListH(0, 1, 1) = 0.85
        kjListH(0, 2, 1) = 0.7
        kjListH(0, 3, 1) = 0.7

        kjListH(0, 0, 2) = 0.7
        kjListH(0, 1, 2) = 0.7
        kjListH(0, 2, 2) = 0.7
        kjListH(0, 3, 2) = 0.7

        ' Within the i = 1 layer, columns 2 and 3 are 0.6 for every k. The same pattern gives 0.7
        ' for i = 0, 0.5 for i = 2 and 0.3 for i = 3.
        kjListH(1, 0, 0) = 1.0
        kjListH(1, 1, 0) = 0.9
        kjListH(1, 2, 0) = 0.6
        kjListH(1, 3, 0) = 0.6

        kjListH(1, 0, 1) = 0.85
        kjListH(1, 1, 1) = 0.75
        kjListH(1, 2, 1) = 0.6
        kjListH(1, 3, 1) = 0.6

        kjListH(1, 0, 2) = 0.7
        kjListH(1, 1, 2) = 0.7
        kjListH(1, 2, 2) = 0.6
        kjListH(1, 3, 2) = 0.6

        kjListH(2, 0, 0) = 1.0
        kjListH(2, 1, 0) = 0.85
        kjListH(2, 2, 0) = 0.5
        kjListH(2, 3, 0) = 0.5

        kjListH(2, 0, 1) = 0.8
        kjListH(2, 1, 1) = 0.7
        kjListH(2, 2, 1) = 0.5
        kjListH(2, 3, 1) = 0.5

        kjListH(2, 0, 2) = 0.7
        kjListH(2, 1, 2) = 0.65
        kjListH(2, 2, 2) = 0.5
        kjListH(2, 3, 2) = 0.5

        kjListH(3, 0, 0) = 1.0
        kjListH(3, 1, 0) = 0.8
        kjListH(3, 2, 0) = 0.3
        kjListH(3, 3, 0) = 0.3

        kjListH(3, 0, 1) = 0.8
        kjListH(3, 1, 1) = 0.7
        kjListH(3, 2, 1) = 0.3
        kjListH(3, 3, 1) = 0.3

        kjListH(3, 0, 2) = 0.7
        kjListH(3, 1, 2) = 0.6
        kjListH(3, 2, 2) = 0.3
        kjListH(3, 3, 2) = 0.3

        '####################################
        kjList1F(0, 0, 0) = 1.0
        ' In kjList1F, every entry with first index 0 is 1.0, whatever the other two indices are.
        ' Columns 2 and 3 again share one value per first index that does not vary with k: 1.0,
        ' 0.8, 0.7 and 0.6 for i = 0 to 3.
        kjList1F(0, 1, 0) = 1.0
        kjList1F(0, 2, 0) = 1.0
        kjList1F(0, 3, 0) = 1.0

        kjList1F(0, 0, 1) = 1.0
        kjList1F(0, 1, 1) = 1.0
        kjList1F(0, 2, 1) = 1.0
        kjList1F(0, 3, 1) = 1.0

        kjList1F(0, 0, 2) = 1.0
        kjList1F(0, 1, 2) = 1.0
        kjList1F(0, 2, 2) = 1.0
        kjList1F(0, 3, 2) = 1.0

        kjList1F(1, 0, 0) = 1.0
        kjList1F(1, 1, 0) = 1.0
        kjList1F(1, 2, 0) = 0.8
        kjList1F(1, 3, 0) = 0.8

        kjList1F(1, 0, 1) = 0.9
        kjList1F(1, 1, 1) = 0.9
        kjList1F(1, 2, 1) = 0.8
        kjList1F(1, 3, 1) = 0.8

        kjList1F(1, 0, 2) = 0.8
        kjList1F(1, 1, 2) = 0.8
        kjList1F(1, 2, 2) = 0.8
        kjList1F(1, 3, 2) = 0.8

        kjList1F(2, 0, 0) = 1.0
        kjList1F(2, 1, 0) = 0.9
        kjList1F(2, 2, 0) = 0.7
        kjList1F(2, 3, 0) = 0.7

        kjList1F(2, 0, 1) = 0.85
        kjList1F(2, 1, 1) = 0.8
        kjList1F(2, 2, 1) = 0.7
        kjList1F(2, 3, 1) = 0.7

        kjList1F(2, 0, 2) = 0.7
        kjList1F(2, 1, 2) = 0.7
        kjList1F(2, 2, 2) = 0.7
        kjList1F(2, 3, 2) = 0.7

        kjList1F(3, 0, 0) = 1.0
        kjList1F(3, 1, 0) = 0.8
        kjList1F(3, 2, 0) = 0.6
        kjList1F(3, 3, 0) = 0.6

        kjList1F(3, 0, 1) = 0.8
        kjList1F(3, 1, 1) = 0.7
        kjList1F(3, 2, 1) = 0.6
        kjList1F(3, 3, 1) = 0.6

        kjList1F(3, 0, 2) = 0.6
        kjList1F(3, 1, 2) = 0.6
        kjList1F(3, 2, 2) = 0.6
        kjList1F(3, 3, 2) = 0.6

        '####################################
        kjList2F(0, 0) = 1.0
        ' kjList2F has no third index. Column 0 is 1.0 in every row. Within rows 1 to 3, values
        ' fall strictly from column 0 to column 3, for example 1.0, 0.65, 0.45, 0.25 in row 2.
        ' Below row 0, each column also falls as the row index rises.
        kjList2F(0, 1) = 1.0
        kjList2F(0, 2) = 0.7
        kjList2F(0, 3) = 0.7

        kjList2F(1, 0) = 1.0
        kjList2F(1, 1) = 0.8
        kjList2F(1, 2) = 0.6
        kjList2F(1, 3) = 0.35

        kjList2F(2, 0) = 1.0
        kjList2F(2, 1) = 0.65
        kjList2F(2, 2) = 0.45
        kjList2F(2, 3) = 0.25

        kjList2F(3, 0) = 1.0
        kjList2F(3, 1) = 0.5
        kjList2F(3, 2) = 0.35
        kjList2F(3, 3) = 0.2
    End Sub
    ''' <summary>
    ''' Fills 90 rows in a fixed nesting. Zai has three values in blocks of 30 rows, Leng has two
    ''' values in blocks of 15, W_P has three values in blocks of 5, and Shoukei runs through five
    ''' values. So index = 30·z + 15·l + 5·w + s, and Code is "C" followed by 100 + index. For
    ''' example, C153 is index 53 = 30 + 15 + 5 + 3: second Zai, "1.2m以上", "1.5kN/m以上2.5kN/m未満",
    ''' "180mm以上240mm未満".
    ''' </summary>
    Sub setHashiraList()
        hashiraList(0).Code = "C100"
        hashiraList(0).Zai = "スギ"
        hashiraList(0).Leng = "1.2m未満"
        hashiraList(0).W_P = "1.5kN/m未満"
        hashiraList(0).Shoukei = "120mm未満"
        ' In each group of five rows that share Zai, Leng and W_P, the first row (Shoukei
        ' "120mm未満") has C_P = 0. Across the group, C_P never decreases and C_S strictly
        ' increases; here C_S goes 40, 70, 120, 150, 180.
        hashiraList(0).C_P = 0
        hashiraList(0).C_S = 40
        hashiraList(1).Code = "C101"
        hashiraList(1).Zai = "スギ"
        hashiraList(1).Leng = "1.2m未満"
        hashiraList(1).W_P = "1.5kN/m未満"
        hashiraList(1).Shoukei = "120mm以上150mm未満"
        hashiraList(1).C_P = 0.6
        hashiraList(1).C_S = 70
        hashiraList(2).Code = "C102"
        hashiraList(2).Zai = "スギ"
        hashiraList(2).Leng = "1.2m未満"
        hashiraList(2).W_P = "1.5kN/m未満"
        hashiraList(2).Shoukei = "150mm以上180mm未満"
        hashiraList(2).C_P = 0.8
        hashiraList(2).C_S = 120
        hashiraList(3).Code = "C103"
        hashiraList(3).Zai = "スギ"
        hashiraList(3).Leng = "1.2m未満"
        hashiraList(3).W_P = "1.5kN/m未満"
        hashiraList(3).Shoukei = "180mm以上240mm未満"
        hashiraList(3).C_P = 0.9
        hashiraList(3).C_S = 150
        hashiraList(4).Code = "C104"
        hashiraList(4).Zai = "スギ"
        hashiraList(4).Leng = "1.2m未満"
        hashiraList(4).W_P = "1.5kN/m未満"
        hashiraList(4).Shoukei = "240mm以上"
        hashiraList(4).C_P = 1
        hashiraList(4).C_S = 180
        hashiraList(5).Code = "C105"
        hashiraList(5).Zai = "スギ"
        hashiraList(5).Leng = "1.2m未満"
        hashiraList(5).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(5).Shoukei = "120mm未満"
        hashiraList(5).C_P = 0
        hashiraList(5).C_S = 45
        hashiraList(6).Code = "C106"
        hashiraList(6).Zai = "スギ"
        hashiraList(6).Leng = "1.2m未満"
        hashiraList(6).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(6).Shoukei = "120mm以上150mm未満"
        hashiraList(6).C_P = 0.4
        hashiraList(6).C_S = 80
        hashiraList(7).Code = "C107"
        hashiraList(7).Zai = "スギ"
        hashiraList(7).Leng = "1.2m未満"
        hashiraList(7).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(7).Shoukei = "150mm以上180mm未満"
        hashiraList(7).C_P = 1.2
        hashiraList(7).C_S = 160
        hashiraList(8).Code = "C108"
        hashiraList(8).Zai = "スギ"
        hashiraList(8).Leng = "1.2m未満"
        hashiraList(8).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(8).Shoukei = "180mm以上240mm未満"
        hashiraList(8).C_P = 1.5
        hashiraList(8).C_S = 240
        hashiraList(9).Code = "C109"
        hashiraList(9).Zai = "スギ"
        hashiraList(9).Leng = "1.2m未満"
        hashiraList(9).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(9).Shoukei = "240mm以上"
        hashiraList(9).C_P = 1.8
        hashiraList(9).C_S = 330
        hashiraList(10).Code = "C110"
        hashiraList(10).Zai = "スギ"
        hashiraList(10).Leng = "1.2m未満"
        hashiraList(10).W_P = "2.5kN/m以上"
        hashiraList(10).Shoukei = "120mm未満"
        hashiraList(10).C_P = 0
        hashiraList(10).C_S = 45
        hashiraList(11).Code = "C111"
        hashiraList(11).Zai = "スギ"
        hashiraList(11).Leng = "1.2m未満"
        hashiraList(11).W_P = "2.5kN/m以上"
        hashiraList(11).Shoukei = "120mm以上150mm未満"
        hashiraList(11).C_P = 0.4
        hashiraList(11).C_S = 85
        hashiraList(12).Code = "C112"
        hashiraList(12).Zai = "スギ"
        hashiraList(12).Leng = "1.2m未満"
        hashiraList(12).W_P = "2.5kN/m以上"
        hashiraList(12).Shoukei = "150mm以上180mm未満"
        hashiraList(12).C_P = 1.0
        hashiraList(12).C_S = 180
        hashiraList(13).Code = "C113"
        hashiraList(13).Zai = "スギ"
        hashiraList(13).Leng = "1.2m未満"
        hashiraList(13).W_P = "2.5kN/m以上"
        hashiraList(13).Shoukei = "180mm以上240mm未満"
        hashiraList(13).C_P = 2.0
        hashiraList(13).C_S = 290
        hashiraList(14).Code = "C114"
        hashiraList(14).Zai = "スギ"
        hashiraList(14).Leng = "1.2m未満"
        hashiraList(14).W_P = "2.5kN/m以上"
        hashiraList(14).Shoukei = "240mm以上"
        hashiraList(14).C_P = 2.5
        hashiraList(14).C_S = 460
        hashiraList(15).Code = "C115"
        hashiraList(15).Zai = "スギ"
        hashiraList(15).Leng = "1.2m以上"
        hashiraList(15).W_P = "1.5kN/m未満"
        hashiraList(15).Shoukei = "120mm未満"
        hashiraList(15).C_P = 0
        hashiraList(15).C_S = 45
        hashiraList(16).Code = "C116"
        hashiraList(16).Zai = "スギ"
        hashiraList(16).Leng = "1.2m以上"
        hashiraList(16).W_P = "1.5kN/m未満"
        hashiraList(16).Shoukei = "120mm以上150mm未満"
        hashiraList(16).C_P = 0.4
        hashiraList(16).C_S = 80
        hashiraList(17).Code = "C117"
        hashiraList(17).Zai = "スギ"
        hashiraList(17).Leng = "1.2m以上"
        hashiraList(17).W_P = "1.5kN/m未満"
        hashiraList(17).Shoukei = "150mm以上180mm未満"
        hashiraList(17).C_P = 1.3
        hashiraList(17).C_S = 160
        hashiraList(18).Code = "C118"
        hashiraList(18).Zai = "スギ"
        hashiraList(18).Leng = "1.2m以上"
        hashiraList(18).W_P = "1.5kN/m未満"
        hashiraList(18).Shoukei = "180mm以上240mm未満"
        hashiraList(18).C_P = 1.5
        hashiraList(18).C_S = 240
        hashiraList(19).Code = "C119"
        hashiraList(19).Zai = "スギ"
        hashiraList(19).Leng = "1.2m以上"
        hashiraList(19).W_P = "1.5kN/m未満"
        hashiraList(19).Shoukei = "240mm以上"
        hashiraList(19).C_P = 1.8
        hashiraList(19).C_S = 330
        hashiraList(20).Code = "C120"
        hashiraList(20).Zai = "スギ"
        hashiraList(20).Leng = "1.2m以上"
        hashiraList(20).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(20).Shoukei = "120mm未満"
        hashiraList(20).C_P = 0
        hashiraList(20).C_S = 45
        hashiraList(21).Code = "C121"
        hashiraList(21).Zai = "スギ"
        hashiraList(21).Leng = "1.2m以上"
        hashiraList(21).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(21).Shoukei = "120mm以上150mm未満"
        hashiraList(21).C_P = 0.4
        hashiraList(21).C_S = 85
        hashiraList(22).Code = "C122"
        hashiraList(22).Zai = "スギ"
        hashiraList(22).Leng = "1.2m以上"
        hashiraList(22).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(22).Shoukei = "150mm以上180mm未満"
        hashiraList(22).C_P = 0.9
        hashiraList(22).C_S = 190
        hashiraList(23).Code = "C123"
        hashiraList(23).Zai = "スギ"
        hashiraList(23).Leng = "1.2m以上"
        hashiraList(23).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(23).Shoukei = "180mm以上240mm未満"
        hashiraList(23).C_P = 1.7
        hashiraList(23).C_S = 330
        hashiraList(24).Code = "C124"
        hashiraList(24).Zai = "スギ"
        hashiraList(24).Leng = "1.2m以上"
        hashiraList(24).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(24).Shoukei = "240mm以上"
        hashiraList(24).C_P = 3.2
        hashiraList(24).C_S = 570
        hashiraList(25).Code = "C125"
        hashiraList(25).Zai = "スギ"
        hashiraList(25).Leng = "1.2m以上"
        hashiraList(25).W_P = "2.5kN/m以上"
        hashiraList(25).Shoukei = "120mm未満"
        hashiraList(25).C_P = 0
        hashiraList(25).C_S = 50
        hashiraList(26).Code = "C126"
        hashiraList(26).Zai = "スギ"
        hashiraList(26).Leng = "1.2m以上"
        hashiraList(26).W_P = "2.5kN/m以上"
        hashiraList(26).Shoukei = "120mm以上150mm未満"
        hashiraList(26).C_P = 0.4
        hashiraList(26).C_S = 90
        hashiraList(27).Code = "C127"
        hashiraList(27).Zai = "スギ"
        hashiraList(27).Leng = "1.2m以上"
        hashiraList(27).W_P = "2.5kN/m以上"
        hashiraList(27).Shoukei = "150mm以上180mm未満"
        hashiraList(27).C_P = 0.8
        hashiraList(27).C_S = 200
        hashiraList(28).Code = "C128"
        hashiraList(28).Zai = "スギ"
        hashiraList(28).Leng = "1.2m以上"
        hashiraList(28).W_P = "2.5kN/m以上"
        hashiraList(28).Shoukei = "180mm以上240mm未満"
        hashiraList(28).C_P = 1.6
        hashiraList(28).C_S = 370
        hashiraList(29).Code = "C129"
        hashiraList(29).Zai = "スギ"
        hashiraList(29).Leng = "1.2m以上"
        hashiraList(29).W_P = "2.5kN/m以上"
        hashiraList(29).Shoukei = "240mm以上"
        hashiraList(29).C_P = 4.5
        hashiraList(29).C_S = 740
        ' The second Zai block starts at index 30. It repeats the same Leng, W_P and Shoukei
        ' sequence as indices 0–29, so hashiraList(i) and hashiraList(i + 30) differ only in Zai,
        ' C_P and C_S.
        hashiraList(30).Code = "C130"
        hashiraList(30).Zai = "ヒノキ"
        hashiraList(30).Leng = "1.2m未満"
        hashiraList(30).W_P = "1.5kN/m未満"
        hashiraList(30).Shoukei = "120mm未満"
        hashiraList(30).C_P = 0
        hashiraList(30).C_S = 45
        hashiraList(31).Code = "C131"
        hashiraList(31).Zai = "ヒノキ"
        hashiraList(31).Leng = "1.2m未満"
        hashiraList(31).W_P = "1.5kN/m未満"
        hashiraList(31).Shoukei = "120mm以上150mm未満"
        hashiraList(31).C_P = 0.6
        hashiraList(31).C_S = 80
        hashiraList(32).Code = "C132"
        hashiraList(32).Zai = "ヒノキ"
        hashiraList(32).Leng = "1.2m未満"
        hashiraList(32).W_P = "1.5kN/m未満"
        hashiraList(32).Shoukei = "150mm以上180mm未満"
        hashiraList(32).C_P = 0.8
        hashiraList(32).C_S = 130
        hashiraList(33).Code = "C133"
        hashiraList(33).Zai = "ヒノキ"
        hashiraList(33).Leng = "1.2m未満"
        hashiraList(33).W_P = "1.5kN/m未満"
        hashiraList(33).Shoukei = "180mm以上240mm未満"
        hashiraList(33).C_P = 0.9
        hashiraList(33).C_S = 160
        hashiraList(34).Code = "C134"
        hashiraList(34).Zai = "ヒノキ"
        hashiraList(34).Leng = "1.2m未満"
        hashiraList(34).W_P = "1.5kN/m未満"
        hashiraList(34).Shoukei = "240mm以上"
        hashiraList(34).C_P = 1
        hashiraList(34).C_S = 180
        hashiraList(35).Code = "C135"
        hashiraList(35).Zai = "ヒノキ"
        hashiraList(35).Leng = "1.2m未満"
        hashiraList(35).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(35).Shoukei = "120mm未満"
        hashiraList(35).C_P = 0
        hashiraList(35).C_S = 60
        hashiraList(36).Code = "C136"
        hashiraList(36).Zai = "ヒノキ"
        hashiraList(36).Leng = "1.2m未満"
        hashiraList(36).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(36).Shoukei = "120mm以上150mm未満"
        hashiraList(36).C_P = 0.6
        hashiraList(36).C_S = 100
        hashiraList(37).Code = "C137"
        hashiraList(37).Zai = "ヒノキ"
        hashiraList(37).Leng = "1.2m未満"
        hashiraList(37).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(37).Shoukei = "150mm以上180mm未満"
        hashiraList(37).C_P = 1.3
        hashiraList(37).C_S = 190
        hashiraList(38).Code = "C138"
        hashiraList(38).Zai = "ヒノキ"
        hashiraList(38).Leng = "1.2m未満"
        hashiraList(38).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(38).Shoukei = "180mm以上240mm未満"
        hashiraList(38).C_P = 1.6
        hashiraList(38).C_S = 270
        hashiraList(39).Code = "C139"
        hashiraList(39).Zai = "ヒノキ"
        hashiraList(39).Leng = "1.2m未満"
        hashiraList(39).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(39).Shoukei = "240mm以上"
        hashiraList(39).C_P = 1.8
        hashiraList(39).C_S = 350
        hashiraList(40).Code = "C140"
        hashiraList(40).Zai = "ヒノキ"
        hashiraList(40).Leng = "1.2m未満"
        hashiraList(40).W_P = "2.5kN/m以上"
        hashiraList(40).Shoukei = "120mm未満"
        hashiraList(40).C_P = 0
        hashiraList(40).C_S = 65
        hashiraList(41).Code = "C141"
        hashiraList(41).Zai = "ヒノキ"
        hashiraList(41).Leng = "1.2m未満"
        hashiraList(41).W_P = "2.5kN/m以上"
        hashiraList(41).Shoukei = "120mm以上150mm未満"
        hashiraList(41).C_P = 0.5
        hashiraList(41).C_S = 110
        hashiraList(42).Code = "C142"
        hashiraList(42).Zai = "ヒノキ"
        hashiraList(42).Leng = "1.2m未満"
        hashiraList(42).W_P = "2.5kN/m以上"
        hashiraList(42).Shoukei = "150mm以上180mm未満"
        hashiraList(42).C_P = 1.8
        hashiraList(42).C_S = 210
        hashiraList(43).Code = "C143"
        hashiraList(43).Zai = "ヒノキ"
        hashiraList(43).Leng = "1.2m未満"
        hashiraList(43).W_P = "2.5kN/m以上"
        hashiraList(43).Shoukei = "180mm以上240mm未満"
        hashiraList(43).C_P = 2.2
        hashiraList(43).C_S = 330
        hashiraList(44).Code = "C144"
        hashiraList(44).Zai = "ヒノキ"
        hashiraList(44).Leng = "1.2m未満"
        hashiraList(44).W_P = "2.5kN/m以上"
        hashiraList(44).Shoukei = "240mm以上"
        hashiraList(44).C_P = 2.6
        hashiraList(44).C_S = 500
        hashiraList(45).Code = "C145"
        hashiraList(45).Zai = "ヒノキ"
        hashiraList(45).Leng = "1.2m以上"
        hashiraList(45).W_P = "1.5kN/m未満"
        hashiraList(45).Shoukei = "120mm未満"
        hashiraList(45).C_P = 0
        hashiraList(45).C_S = 60
        hashiraList(46).Code = "C146"
        hashiraList(46).Zai = "ヒノキ"
        hashiraList(46).Leng = "1.2m以上"
        hashiraList(46).W_P = "1.5kN/m未満"
        hashiraList(46).Shoukei = "120mm以上150mm未満"
        hashiraList(46).C_P = 0.6
        hashiraList(46).C_S = 100
        hashiraList(47).Code = "C147"
        hashiraList(47).Zai = "ヒノキ"
        hashiraList(47).Leng = "1.2m以上"
        hashiraList(47).W_P = "1.5kN/m未満"
        hashiraList(47).Shoukei = "150mm以上180mm未満"
        hashiraList(47).C_P = 1.3
        hashiraList(47).C_S = 190
        hashiraList(48).Code = "C148"
        hashiraList(48).Zai = "ヒノキ"
        hashiraList(48).Leng = "1.2m以上"
        hashiraList(48).W_P = "1.5kN/m未満"
        hashiraList(48).Shoukei = "180mm以上240mm未満"
        hashiraList(48).C_P = 1.6
        hashiraList(48).C_S = 270
        hashiraList(49).Code = "C149"
        hashiraList(49).Zai = "ヒノキ"
        hashiraList(49).Leng = "1.2m以上"
        hashiraList(49).W_P = "1.5kN/m未満"
        hashiraList(49).Shoukei = "240mm以上"
        hashiraList(49).C_P = 1.8
        hashiraList(49).C_S = 350
        hashiraList(50).Code = "C150"
        hashiraList(50).Zai = "ヒノキ"
        hashiraList(50).Leng = "1.2m以上"
        hashiraList(50).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(50).Shoukei = "120mm未満"
        hashiraList(50).C_P = 0
        hashiraList(50).C_S = 65
        hashiraList(51).Code = "C151"
        hashiraList(51).Zai = "ヒノキ"
        hashiraList(51).Leng = "1.2m以上"
        hashiraList(51).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(51).Shoukei = "120mm以上150mm未満"
        hashiraList(51).C_P = 0.5
        hashiraList(51).C_S = 110
        hashiraList(52).Code = "C152"
        hashiraList(52).Zai = "ヒノキ"
        hashiraList(52).Leng = "1.2m以上"
        hashiraList(52).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(52).Shoukei = "150mm以上180mm未満"
        hashiraList(52).C_P = 1.1
        hashiraList(52).C_S = 230
        hashiraList(53).Code = "C153"
        hashiraList(53).Zai = "ヒノキ"
        hashiraList(53).Leng = "1.2m以上"
        hashiraList(53).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(53).Shoukei = "180mm以上240mm未満"
        hashiraList(53).C_P = 2.7
        hashiraList(53).C_S = 380
        hashiraList(54).Code = "C154"
        hashiraList(54).Zai = "ヒノキ"
        hashiraList(54).Leng = "1.2m以上"
        hashiraList(54).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(54).Shoukei = "240mm以上"
        hashiraList(54).C_P = 3.4
        hashiraList(54).C_S = 610
        hashiraList(55).Code = "C155"
        hashiraList(55).Zai = "ヒノキ"
        hashiraList(55).Leng = "1.2m以上"
        hashiraList(55).W_P = "2.5kN/m以上"
        hashiraList(55).Shoukei = "120mm未満"
        hashiraList(55).C_P = 0
        hashiraList(55).C_S = 65
        hashiraList(56).Code = "C156"
        hashiraList(56).Zai = "ヒノキ"
        hashiraList(56).Leng = "1.2m以上"
        hashiraList(56).W_P = "2.5kN/m以上"
        hashiraList(56).Shoukei = "120mm以上150mm未満"
        hashiraList(56).C_P = 0.5
        hashiraList(56).C_S = 110
        hashiraList(57).Code = "C157"
        hashiraList(57).Zai = "ヒノキ"
        hashiraList(57).Leng = "1.2m以上"
        hashiraList(57).W_P = "2.5kN/m以上"
        hashiraList(57).Shoukei = "150mm以上180mm未満"
        hashiraList(57).C_P = 1.1
        hashiraList(57).C_S = 250
        hashiraList(58).Code = "C158"
        hashiraList(58).Zai = "ヒノキ"
        hashiraList(58).Leng = "1.2m以上"
        hashiraList(58).W_P = "2.5kN/m以上"
        hashiraList(58).Shoukei = "180mm以上240mm未満"
        hashiraList(58).C_P = 2.1
        hashiraList(58).C_S = 440
        hashiraList(59).Code = "C159"
        hashiraList(59).Zai = "ヒノキ"
        hashiraList(59).Leng = "1.2m以上"
        hashiraList(59).W_P = "2.5kN/m以上"
        hashiraList(59).Shoukei = "240mm以上"
        hashiraList(59).C_P = 4.7
        hashiraList(59).C_S = 810
        ' The third Zai block starts at index 60 and runs to index 89, the last row written.
        ' getHashiraListData's loop bound of 89 matches this.
        hashiraList(60).Code = "C160"
        hashiraList(60).Zai = "ケヤキ"
        hashiraList(60).Leng = "1.2m未満"
        hashiraList(60).W_P = "1.5kN/m未満"
        hashiraList(60).Shoukei = "120mm未満"
        hashiraList(60).C_P = 0
        hashiraList(60).C_S = 45
        hashiraList(61).Code = "C161"
        hashiraList(61).Zai = "ケヤキ"
        hashiraList(61).Leng = "1.2m未満"
        hashiraList(61).W_P = "1.5kN/m未満"
        hashiraList(61).Shoukei = "120mm以上150mm未満"
        hashiraList(61).C_P = 0.6
        hashiraList(61).C_S = 80
        hashiraList(62).Code = "C162"
        hashiraList(62).Zai = "ケヤキ"
        hashiraList(62).Leng = "1.2m未満"
        hashiraList(62).W_P = "1.5kN/m未満"
        hashiraList(62).Shoukei = "150mm以上180mm未満"
        hashiraList(62).C_P = 0.8
        hashiraList(62).C_S = 130
        hashiraList(63).Code = "C163"
        hashiraList(63).Zai = "ケヤキ"
        hashiraList(63).Leng = "1.2m未満"
        hashiraList(63).W_P = "1.5kN/m未満"
        hashiraList(63).Shoukei = "180mm以上240mm未満"
        hashiraList(63).C_P = 0.9
        hashiraList(63).C_S = 160
        hashiraList(64).Code = "C164"
        hashiraList(64).Zai = "ケヤキ"
        hashiraList(64).Leng = "1.2m未満"
        hashiraList(64).W_P = "1.5kN/m未満"
        hashiraList(64).Shoukei = "240mm以上"
        hashiraList(64).C_P = 1
        hashiraList(64).C_S = 180
        hashiraList(65).Code = "C165"
        hashiraList(65).Zai = "ケヤキ"
        hashiraList(65).Leng = "1.2m未満"
        hashiraList(65).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(65).Shoukei = "120mm未満"
        hashiraList(65).C_P = 0
        hashiraList(65).C_S = 50
        hashiraList(66).Code = "C166"
        hashiraList(66).Zai = "ケヤキ"
        hashiraList(66).Leng = "1.2m未満"
        hashiraList(66).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(66).Shoukei = "120mm以上150mm未満"
        hashiraList(66).C_P = 0.6
        hashiraList(66).C_S = 90
        hashiraList(67).Code = "C167"
        hashiraList(67).Zai = "ケヤキ"
        hashiraList(67).Leng = "1.2m未満"
        hashiraList(67).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(67).Shoukei = "150mm以上180mm未満"
        hashiraList(67).C_P = 1.3
        hashiraList(67).C_S = 170
        hashiraList(68).Code = "C168"
        hashiraList(68).Zai = "ケヤキ"
        hashiraList(68).Leng = "1.2m未満"
        hashiraList(68).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(68).Shoukei = "180mm以上240mm未満"
        hashiraList(68).C_P = 1.5
        hashiraList(68).C_S = 250
        hashiraList(69).Code = "C169"
        hashiraList(69).Zai = "ケヤキ"
        hashiraList(69).Leng = "1.2m未満"
        hashiraList(69).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(69).Shoukei = "240mm以上"
        hashiraList(69).C_P = 1.8
        hashiraList(69).C_S = 340
        hashiraList(70).Code = "C170"
        hashiraList(70).Zai = "ケヤキ"
        hashiraList(70).Leng = "1.2m未満"
        hashiraList(70).W_P = "2.5kN/m以上"
        hashiraList(70).Shoukei = "120mm未満"
        hashiraList(70).C_P = 0
        hashiraList(70).C_S = 55
        hashiraList(71).Code = "C171"
        hashiraList(71).Zai = "ケヤキ"
        hashiraList(71).Leng = "1.2m未満"
        hashiraList(71).W_P = "2.5kN/m以上"
        hashiraList(71).Shoukei = "120mm以上150mm未満"
        hashiraList(71).C_P = 0.6
        hashiraList(71).C_S = 95
        hashiraList(72).Code = "C172"
        hashiraList(72).Zai = "ケヤキ"
        hashiraList(72).Leng = "1.2m未満"
        hashiraList(72).W_P = "2.5kN/m以上"
        hashiraList(72).Shoukei = "150mm以上180mm未満"
        hashiraList(72).C_P = 1.7
        hashiraList(72).C_S = 200
        hashiraList(73).Code = "C173"
        hashiraList(73).Zai = "ケヤキ"
        hashiraList(73).Leng = "1.2m未満"
        hashiraList(73).W_P = "2.5kN/m以上"
        hashiraList(73).Shoukei = "180mm以上240mm未満"
        hashiraList(73).C_P = 2.1
        hashiraList(73).C_S = 320
        hashiraList(74).Code = "C174"
        hashiraList(74).Zai = "ケヤキ"
        hashiraList(74).Leng = "1.2m未満"
        hashiraList(74).W_P = "2.5kN/m以上"
        hashiraList(74).Shoukei = "240mm以上"
        hashiraList(74).C_P = 2.6
        hashiraList(74).C_S = 490
        hashiraList(75).Code = "C175"
        hashiraList(75).Zai = "ケヤキ"
        hashiraList(75).Leng = "1.2m以上"
        hashiraList(75).W_P = "1.5kN/m未満"
        hashiraList(75).Shoukei = "120mm未満"
        hashiraList(75).C_P = 0
        hashiraList(75).C_S = 50
        hashiraList(76).Code = "C176"
        hashiraList(76).Zai = "ケヤキ"
        hashiraList(76).Leng = "1.2m以上"
        hashiraList(76).W_P = "1.5kN/m未満"
        hashiraList(76).Shoukei = "120mm以上150mm未満"
        hashiraList(76).C_P = 0.6
        hashiraList(76).C_S = 90
        hashiraList(77).Code = "C177"
        hashiraList(77).Zai = "ケヤキ"
        hashiraList(77).Leng = "1.2m以上"
        hashiraList(77).W_P = "1.5kN/m未満"
        hashiraList(77).Shoukei = "150mm以上180mm未満"
        hashiraList(77).C_P = 1.3
        hashiraList(77).C_S = 170
        hashiraList(78).Code = "C178"
        hashiraList(78).Zai = "ケヤキ"
        hashiraList(78).Leng = "1.2m以上"
        hashiraList(78).W_P = "1.5kN/m未満"
        hashiraList(78).Shoukei = "180mm以上240mm未満"
        hashiraList(78).C_P = 1.5
        hashiraList(78).C_S = 250
        hashiraList(79).Code = "C179"
        hashiraList(79).Zai = "ケヤキ"
        hashiraList(79).Leng = "1.2m以上"
        hashiraList(79).W_P = "1.5kN/m未満"
        hashiraList(79).Shoukei = "240mm以上"
        hashiraList(79).C_P = 1.8
        hashiraList(79).C_S = 340
        hashiraList(80).Code = "C180"
        hashiraList(80).Zai = "ケヤキ"
        hashiraList(80).Leng = "1.2m以上"
        hashiraList(80).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(80).Shoukei = "120mm未満"
        hashiraList(80).C_P = 0
        hashiraList(80).C_S = 55
        hashiraList(81).Code = "C181"
        hashiraList(81).Zai = "ケヤキ"
        hashiraList(81).Leng = "1.2m以上"
        hashiraList(81).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(81).Shoukei = "120mm以上150mm未満"
        hashiraList(81).C_P = 0.6
        hashiraList(81).C_S = 100
        hashiraList(82).Code = "C182"
        hashiraList(82).Zai = "ケヤキ"
        hashiraList(82).Leng = "1.2m以上"
        hashiraList(82).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(82).Shoukei = "150mm以上180mm未満"
        hashiraList(82).C_P = 1.3
        hashiraList(82).C_S = 210
        hashiraList(83).Code = "C183"
        hashiraList(83).Zai = "ケヤキ"
        hashiraList(83).Leng = "1.2m以上"
        hashiraList(83).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(83).Shoukei = "180mm以上240mm未満"
        hashiraList(83).C_P = 2.6
        hashiraList(83).C_S = 350
        hashiraList(84).Code = "C184"
        hashiraList(84).Zai = "ケヤキ"
        hashiraList(84).Leng = "1.2m以上"
        hashiraList(84).W_P = "1.5kN/m以上2.5kN/m未満"
        hashiraList(84).Shoukei = "240mm以上"
        hashiraList(84).C_P = 3.3
        hashiraList(84).C_S = 600
        hashiraList(85).Code = "C185"
        hashiraList(85).Zai = "ケヤキ"
        hashiraList(85).Leng = "1.2m以上"
        hashiraList(85).W_P = "2.5kN/m以上"
        hashiraList(85).Shoukei = "120mm未満"
        hashiraList(85).C_P = 0
        hashiraList(85).C_S = 55
        hashiraList(86).Code = "C186"
        hashiraList(86).Zai = "ケヤキ"
        hashiraList(86).Leng = "1.2m以上"
        hashiraList(86).W_P = "2.5kN/m以上"
        hashiraList(86).Shoukei = "120mm以上150mm未満"
        hashiraList(86).C_P = 0.6
        hashiraList(86).C_S = 100
        hashiraList(87).Code = "C187"
        hashiraList(87).Zai = "ケヤキ"
        hashiraList(87).Leng = "1.2m以上"
        hashiraList(87).W_P = "2.5kN/m以上"
        hashiraList(87).Shoukei = "150mm以上180mm未満"
        hashiraList(87).C_P = 1.2
        hashiraList(87).C_S = 230
        hashiraList(88).Code = "C188"
        hashiraList(88).Zai = "ケヤキ"
        hashiraList(88).Leng = "1.2m以上"
        hashiraList(88).W_P = "2.5kN/m以上"
        hashiraList(88).Shoukei = "180mm以上240mm未満"
        hashiraList(88).C_P = 2.4
        hashiraList(88).C_S = 410
        hashiraList(89).Code = "C189"
        hashiraList(89).Zai = "ケヤキ"
        hashiraList(89).Leng = "1.2m以上"
        hashiraList(89).W_P = "2.5kN/m以上"
        hashiraList(89).Shoukei = "240mm以上"
        hashiraList(89).C_P = 4.6
        hashiraList(89).C_S = 780
    End Sub
    ''' <summary>
    ''' Fills 47 rows, indices 0 through 46, in code groups G100–G107, G200–G215, G300–G320 and
    ''' G400–G401. The numeric part of a code does not map to its index (G200 is at index 8), which
    ''' is why getWallListGData searches instead of indexing. kijunT and orgCategory are the only
    ''' numeric fields written here; douT stays 0.
    ''' </summary>
    Sub setwallListG()
        wallListG(0).code = "G100"
        wallListG(0).name = "土塗り壁  塗厚40mm以上～50mm未満　横架材まで到達"
        ' The string literal is implicitly converted to Decimal on assignment, so kijunT holds 2.4
        ' as a number. This relies on implicit String-to-Decimal conversion being allowed.
        wallListG(0).kijunT = "2.4"
        wallListG(1).code = "G101"
        wallListG(1).name = "土塗り壁  塗厚40mm以上～50mm未満　横架材間７割以上"
        wallListG(1).kijunT = "1.5"

        wallListG(2).code = "G102"
        ' G100–G107 come in pairs that share the same name prefix. The first row of each pair ends
        ' in "横架材まで到達" and always has the larger kijunT, for example 2.8 for G102 against 1.8 for
        ' G103. G106 and G107 are listed separately but follow the same pattern.
        wallListG(2).name = "土塗り壁  塗厚50mm以上～70mm未満　横架材まで到達"
        wallListG(2).kijunT = "2.8"
        wallListG(3).code = "G103"
        wallListG(3).name = "土塗り壁  塗厚50mm以上～70mm未満　横架材間７割以上"
        wallListG(3).kijunT = "1.8"

        wallListG(4).code = "G104"
        wallListG(4).name = "土塗り壁  塗厚70mm以上～90mm未満　横架材まで到達"
        wallListG(4).kijunT = "3.5"
        wallListG(5).code = "G105"
        wallListG(5).name = "土塗り壁  塗厚70mm以上～90mm未満　横架材間７割以上"
        wallListG(5).kijunT = "2.2"

        wallListG(6).code = "G106"
        wallListG(6).name = "土塗り壁  塗厚90mm以上　横架材まで到達"
        wallListG(6).kijunT = "3.9"

        wallListG(7).code = "G107"
        wallListG(7).name = "土塗り壁  塗厚90mm以上　横架材間７割以上"
        wallListG(7).kijunT = "2.5"
        '#########################################
        wallListG(8).code = "G200"
        ' From G200 to G215, each ダブル row holds exactly twice the kijunT of the シングル row just
        ' before it. For example, G204 is 2.4 and G205 is 4.8, and G212 is 4.8 and G213 is 9.6.
        wallListG(8).name = "筋かい鉄筋9φ【シングル】"
        wallListG(8).kijunT = "1.6"

        wallListG(9).code = "G201"
        wallListG(9).name = "筋かい鉄筋9φ【ダブル】"
        wallListG(9).kijunT = "3.2"

        wallListG(10).code = "G202"
        wallListG(10).name = "筋かい木材　15×90以上　びんた伸ばし【シングル】"
        wallListG(10).kijunT = "1.6"

        wallListG(11).code = "G203"
        wallListG(11).name = "筋かい木材　15×90以上　びんた伸ばし【ダブル】"
        wallListG(11).kijunT = "3.2"

        wallListG(12).code = "G204"
        wallListG(12).name = "筋かい木材　30×90以上　BPまたは同等品【シングル】"
        wallListG(12).kijunT = "2.4"

        wallListG(13).code = "G205"
        wallListG(13).name = "筋かい木材　30×90以上　BPまたは同等品【ダブル】"
        wallListG(13).kijunT = "4.8"

        wallListG(14).code = "G206"
        wallListG(14).name = "筋かい木材　30×90以上　釘打ち【シングル】"
        wallListG(14).kijunT = "1.9"

        wallListG(15).code = "G207"
        wallListG(15).name = "筋かい木材　30×90以上　釘打ち【ダブル】"
        wallListG(15).kijunT = "3.8"

        wallListG(16).code = "G208"
        wallListG(16).name = "筋かい木材　45×90以上　BP-2または同等品【シングル】"
        wallListG(16).kijunT = "3.2"

        wallListG(17).code = "G209"
        wallListG(17).name = "筋かい木材　45×90以上　BP-2または同等品【ダブル】"
        wallListG(17).kijunT = "6.4"

        wallListG(18).code = "G210"
        wallListG(18).name = "筋かい木材　45×90以上　釘打ち【シングル】"
        wallListG(18).kijunT = "2.6"

        wallListG(19).code = "G211"
        wallListG(19).name = "筋かい木材　45×90以上　釘打ち【ダブル】"
        wallListG(19).kijunT = "5.2"

        wallListG(20).code = "G212"
        wallListG(20).name = "筋かい木材　90×90以上　M12ボルト【シングル】"
        wallListG(20).kijunT = "4.8"

        wallListG(21).code = "G213"
        wallListG(21).name = "筋かい木材　90×90以上　M12ボルト【ダブル】"
        wallListG(21).kijunT = "9.6"

        wallListG(22).code = "G214"
        wallListG(22).name = "筋かい製材　18×89以上【シングル】【枠組壁工法用】"
        wallListG(22).kijunT = "1.3"

        wallListG(23).code = "G215"
        wallListG(23).name = "筋かい製材　18×89以上【ダブル】【枠組壁工法用】"
        wallListG(23).kijunT = "2.6"

        wallListG(24).code = "G300"
        wallListG(24).name = "木ずりを釘打ちした壁"
        wallListG(24).kijunT = "0.8"

        wallListG(25).code = "G301"
        wallListG(25).name = "構造用合板（耐力壁仕様）"
        wallListG(25).kijunT = "5.2"

        ' Several G3xx entries have a 【胴縁仕様】 variant on the next index. The variant's kijunT is
        ' lower than or equal to the base row's, for example G301 5.2 against G302 1.5, and G312
        ' and G313 are both 1.1.
        wallListG(26).code = "G302"
        wallListG(26).name = "構造用合板（耐力壁仕様）【胴縁仕様】"
        wallListG(26).kijunT = "1.5"

        wallListG(27).code = "G303"
        wallListG(27).name = "構造用合板（準耐力壁仕様）"
        wallListG(27).kijunT = "3.1"

        wallListG(28).code = "G304"
        wallListG(28).name = "構造用合板（準耐力壁仕様）【胴縁仕様】"
        wallListG(28).kijunT = "1.5"

        wallListG(29).code = "G305"
        wallListG(29).name = "構造用パネル（OSB）"
        wallListG(29).kijunT = "5"

        wallListG(30).code = "G306"
        wallListG(30).name = "構造用パネル（OSB）【胴縁仕様】"
        wallListG(30).kijunT = "1.5"

        wallListG(31).code = "G307"
        wallListG(31).name = "ラスシートモルタル塗り"
        wallListG(31).kijunT = "2.5"

        wallListG(32).code = "G308"
        wallListG(32).name = "ラスシートモルタル塗り【胴縁仕様】"
        wallListG(32).kijunT = "1.5"

        wallListG(33).code = "G309"
        wallListG(33).name = "木ずり下地モルタル塗り"
        wallListG(33).kijunT = "2.2"

        wallListG(34).code = "G310"
        wallListG(34).name = "窯業系サイディング張り"
        wallListG(34).kijunT = "1.7"

        wallListG(35).code = "G311"
        wallListG(35).name = "窯業系サイディング張り【胴縁仕様】"
        wallListG(35).kijunT = "1.3"

        wallListG(36).code = "G312"
        wallListG(36).name = "石膏ボード張り（厚9以上）"
        wallListG(36).kijunT = "1.1"

        wallListG(37).code = "G313"
        wallListG(37).name = "石膏ボード張り（厚9以上）【胴縁仕様】"
        wallListG(37).kijunT = "1.1"

        wallListG(38).code = "G314"
        wallListG(38).name = "合板（厚3以上）"
        wallListG(38).kijunT = "0.9"

        wallListG(39).code = "G315"
        wallListG(39).name = "合板（厚3以上）【胴縁仕様】"
        wallListG(39).kijunT = "0.9"

        wallListG(40).code = "G316"
        wallListG(40).name = "ラスボード"
        wallListG(40).kijunT = "1"

        wallListG(41).code = "G317"
        wallListG(41).name = "ラスボード下地しっくい塗り"
        wallListG(41).kijunT = "1.3"

        wallListG(42).code = "G318"
        wallListG(42).name = "構造用合板（耐力壁仕様）【枠組壁工法用】"
        wallListG(42).kijunT = "5.4"

        wallListG(43).code = "G319"
        wallListG(43).name = "構造用パネル（OSB）【枠組壁工法用】"
        wallListG(43).kijunT = "5.9"

        wallListG(44).code = "G320"
        wallListG(44).name = "石膏ボード張り（厚12以上）【枠組壁工法用】"
        wallListG(44).kijunT = "2.6"

        ' The last two rows use numeric literals (2 and 0) instead of strings, and their names
        ' begin with a space. A caller matching on name text must include that space.
        wallListG(45).code = "G400"
        wallListG(45).name = " 不明"
        wallListG(45).kijunT = 2

        wallListG(46).code = "G401"
        wallListG(46).name = " その他"
        wallListG(46).kijunT = 0
    End Sub
    ''' <summary>
    ''' Looks up code in wallListG, then in wallListOrg, using exact, case-sensitive comparison,
    ''' because unlike the other two lookups this one does not call ToUpper. The second loop runs
    ''' even after a first-table hit and overwrites temp, so a code present in both tables returns
    ''' the wallListOrg values with its category. On a miss, code and name are "", and kijunT, douT
    ''' and orgCategory are 0.
    ''' </summary>
    Function getWallListGData(ByVal code As String) As WALL_LIST_G
        Dim temp As WALL_LIST_G = Nothing, i As Integer
        Dim subFlg As Boolean = False
        ' UBound(wallListG) is 47, so this covers indices 0 through 46, exactly the rows
        ' setwallListG writes. The first match wins.
        For i = 0 To UBound(wallListG) - 1
            If code = wallListG(i).code Then
                temp.code = wallListG(i).code
                temp.kijunT = wallListG(i).kijunT
                temp.name = wallListG(i).name
                ' Setting -1 lets a caller tell a wallListG hit from a wallListOrg hit, whose
                ' category is copied instead.
                temp.orgCategory = -1
                subFlg = True
                Exit For
            End If
        Next
        ' UBound(wallListOrg) is 50, so at most indices 0 through 49 are examined.
        For i = 0 To UBound(wallListOrg) - 1
            ' VB's = treats a Nothing string as equal to "", so both an unset slot and an
            ' explicitly emptied one end the search. Any rows after the first gap are never
            ' reached.
            If wallListOrg(i).code = "" Then
                Exit For
            End If
            If code = wallListOrg(i).code Then
                temp.code = wallListOrg(i).code
                temp.kijunT = wallListOrg(i).kijunT
                temp.name = wallListOrg(i).name
                temp.orgCategory = wallListOrg(i).category
                subFlg = True
                Exit For
            End If
        Next
        ' subFlg stays False only when neither loop matched. The assignments below replace the
        ' Nothing strings left by the initialization with "", so callers can use string members on
        ' a miss.
        If Not subFlg Then
            temp.code = ""
            temp.kijunT = 0
            temp.name = ""
        End If
        getWallListGData = temp
    End Function
    ''' <summary>
    ''' Uppercases the argument before comparing, so lower-case input matches codes stored in upper
    ''' case. A Nothing argument throws a NullReferenceException at ToUpper. All 104 slots are
    ''' scanned and the first match wins. The result carries code, name, kijunT and gousei only; on
    ''' a miss the strings are "" and the numbers are 0.
    ''' </summary>
    Function getWallListPData(ByVal code As String) As WALL_LIST_P
        Dim temp As WALL_LIST_P = Nothing, i As Integer
        Dim subFlg As Boolean = False
        ' code is passed ByVal, so reassigning it here changes only the local copy, not the
        ' caller's variable.
        code = code.ToUpper
        For i = 0 To 103
            If code = wallListP(i).code Then
                temp.code = wallListP(i).code
                temp.kijunT = wallListP(i).kijunT
                temp.gousei = wallListP(i).gousei
                temp.name = wallListP(i).name
                subFlg = True
                Exit For
            End If

        Next
        ' Reached only when no slot matched. The empty strings and zeros are what callers receive,
        ' not an exception.
        If Not subFlg Then
            temp.code = ""
            temp.kijunT = 0
            temp.gousei = 0
            temp.name = ""
        End If
        getWallListPData = temp
    End Function
    ''' <summary>
    ''' Uppercases code, scans the 90 rows setHashiraList writes, and returns a copy of all seven
    ''' fields. The matching index goes out through the ByRef hno. For example, "c153" becomes
    ''' "C153", matches index 53, and sets hno = 53. hno is written only on a match and otherwise
    ''' keeps the caller's value, so a miss should be detected by testing the returned Code against
    ''' "", not by reading hno.
    ''' </summary>
    Function getHashiraListData(ByVal code As String, ByRef hno As Integer) As HASHIRA_LIST
        Dim temp As HASHIRA_LIST = Nothing, i As Integer
        Dim subFlg As Boolean = False
        code = code.ToUpper
        ' The bound 89 matches the last filled row. Slot 90 of hashiraList is never searched.
        For i = 0 To 89
            If code = hashiraList(i).Code Then
                temp.Code = hashiraList(i).Code
                temp.Zai = hashiraList(i).Zai
                temp.Leng = hashiraList(i).Leng
                temp.W_P = hashiraList(i).W_P
                temp.Shoukei = hashiraList(i).Shoukei
                temp.C_P = hashiraList(i).C_P
                temp.C_S = hashiraList(i).C_S
                ' For the rows setHashiraList writes, this index always equals the code's number
                ' minus 100, because codes C100 to C189 occupy indices 0 to 89 in order.
                hno = i
                subFlg = True
                Exit For
            End If
        Next
        ' The returned Code of "" is the only reliable miss signal. All numeric fields become 0,
        ' which also matches the real C_P of the "120mm未満" rows, so C_P = 0 alone does not
        ' indicate a miss.
        If Not subFlg Then
            temp.Code = ""
            temp.Zai = ""
            temp.Leng = ""
            temp.W_P = ""
            temp.Shoukei = ""
            temp.C_P = 0
            temp.C_S = 0
        End If
        getHashiraListData = temp
    End Function
End Module
