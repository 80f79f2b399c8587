''' <summary>
''' Holds the lookup tables and calculation routines for a wall-strength check, all as shared module
''' state. The set* routines fill fixed coefficient tables, and later steps read them, so each table
''' must be filled before it is read. CalcNeedTperM calls setQrm and stores the per-floor rates in
''' needTINFO, which CalcNeedT and CalcE_4S then use. getHourakuInfo derives a floor's outer bounds
''' and quarter widths; CalcKH and CheckQr_UP_LOW read those fields to sum areas per edge strip and
''' pick a rate row. doRecalcWall rewrites wall rows in a DataTable with an interpolated f value
''' from getFvalDetail, and the remaining helpers sum and truncate values for display.
''' </summary>
Module M_Calc
    ''' <summary>
    ''' Declared 4x4, but setQrm fills only rows 0 to 2 and columns 0 to 2, so row 3 and column 3
    ''' stay zero. tINFO.Siyou picks one of the three tables. The row is chosen by tINFO.FlCnt or by
    ''' CheckQr_UP_LOW, and the column is 0 for the first value and 1 for the second.
    ''' </summary>
    Public QrmS01(3, 3) As Decimal
    Public QrmS02(3, 3) As Decimal
    Public QrmS03(3, 3) As Decimal

    ''' <summary>
    ''' Declared 5x4, but setFval fills only rows 0 to 3 and columns 0 to 2, so row 4 and column 3
    ''' stay zero; the digit in each name follows the storey count in setFval's labels.
    ''' </summary>
    Public f_Upper1(4, 3) As Decimal
    Public f_Upper2(4, 3) As Decimal
    Public f_Upper3(4, 3) As Decimal
    Public f_Upper4(4, 3) As Decimal

    ''' <summary>
    ''' Filled by setFval with the same shape as the upper tables; every entry of f_Lower1 is 1.
    ''' </summary>
    Public f_Lower1(4, 3) As Decimal
    Public f_Lower2(4, 3) As Decimal
    Public f_Lower3(4, 3) As Decimal
    Public f_Lower4(4, 3) As Decimal

    ''' <summary>
    ''' Declared 4x5, but setFval fills rows 0 to 2 and columns 0 to 3. Per its labels, the column
    ''' index is one less than the count of Ca, and row 0 is 1 in every column.
    ''' </summary>
    Public cd_Upper(3, 4) As Decimal
    Public cd_Lower(3, 4) As Decimal

    ''' <summary>
    ''' Declared 6x6, but setE_4Sval fills a 5x5 block in each table. Each block is symmetric, for
    ''' example (1,3) equals (3,1), so the order of the two indexes does not change the value read.
    ''' </summary>
    Public teigenE_4S_Yuka3(5, 5) As Decimal
    Public teigenE_4S_Yuka2(5, 5) As Decimal
    Public teigenE_4S_Yuka1(5, 5) As Decimal
    ''' <summary>
    ''' setE_Henval fills a 3x3 block of this 4x4 table; column 0 is 1 in every row, and the values
    ''' fall along rows 1 and 2.
    ''' </summary>
    Public teigenE_Hen(3, 3) As Decimal

    ''' <summary>
    ''' Four 7x7 tables, of which setC_tai fills a 6x6 block each; row 0 is zero in every column of
    ''' all four.
    ''' </summary>
    Public cTai1(6, 6) As Decimal
    Public cTai2(6, 6) As Decimal
    Public ckTai1(6, 6) As Decimal
    Public ckTai2(6, 6) As Decimal

    ''' <summary>
    ''' 柱の耐力（要対応Wtype）のカラム番号
    ''' </summary>
    Public pwColNo As Integer = 21
    ''' <summary>
    ''' 要対応(値は不要,0:床,1:屋根,2:バルコニー)
    ''' </summary>
    Public wTypeColNo As Integer = 28

    ''' <summary>
    ''' 量要素数設定処理
    ''' </summary>
    Public Sub setRekkaSdat()
        ' Writes entries 0 to 12 of RekkaSdat. Only entries 5, 6, 7 and 11 depend on tINFO.Tiku;
        ' the rest are fixed at 2 or 4.
        RekkaSdat(0) = 2
        RekkaSdat(1) = 2
        RekkaSdat(2) = 2
        RekkaSdat(3) = 4
        RekkaSdat(4) = 2
        ' The cut is strict: a Tiku of 9 gives 0 for the four entries, while 10 or 12 gives 1.
        If tINFO.Tiku < 10 Then
            RekkaSdat(5) = 0
            RekkaSdat(6) = 0 '補正係数α
            RekkaSdat(7) = 0
            RekkaSdat(11) = 0
        Else
            RekkaSdat(5) = 1
            RekkaSdat(6) = 1 '補正係数α
            RekkaSdat(7) = 1
            RekkaSdat(11) = 1
        End If
        RekkaSdat(8) = 2
        RekkaSdat(9) = 2
        RekkaSdat(10) = 2
        RekkaSdat(12) = 2
    End Sub

    ''' <summary>
    ''' 必要耐力率設定処理
    ''' </summary>
    Public Sub setQrm()
        ' In each table only the lower-left triangle is non-zero, so row 0 has a value only in
        ' column 0. Every column grows downward and from QrmS01 to QrmS03; for example, column 0
        ' reads 0.28, 0.83, 1.34 in QrmS01 and 0.64, 1.41, 2.07 in QrmS03.
        QrmS01(0, 0) = 0.28
        QrmS01(0, 1) = 0
        QrmS01(0, 2) = 0

        QrmS01(1, 0) = 0.83
        QrmS01(1, 1) = 0.37
        QrmS01(1, 2) = 0

        QrmS01(2, 0) = 1.34
        QrmS01(2, 1) = 0.98
        QrmS01(2, 2) = 0.43

        QrmS02(0, 0) = 0.4
        QrmS02(0, 1) = 0
        QrmS02(0, 2) = 0

        QrmS02(1, 0) = 1.06
        QrmS02(1, 1) = 0.53
        QrmS02(1, 2) = 0

        QrmS02(2, 0) = 1.66
        QrmS02(2, 1) = 1.25
        QrmS02(2, 2) = 0.62

        QrmS03(0, 0) = 0.64
        QrmS03(0, 1) = 0
        QrmS03(0, 2) = 0

        QrmS03(1, 0) = 1.41
        QrmS03(1, 1) = 0.78
        QrmS03(1, 2) = 0

        QrmS03(2, 0) = 2.07
        QrmS03(2, 1) = 1.59
        QrmS03(2, 2) = 0.91

    End Sub

    ''' <summary>
    ''' 低減係数用テーブル設定
    ''' </summary>
    Public Sub setFval()
        ' Only plain assignments run inside the Try. The empty Catch means an exception ends the
        ' routine silently, and any entries not yet written keep their previous values.
        Try
            '階数1・上部'
            f_Upper1(0, 0) = 1
            ' Columns 0 to 2 of each f table are filled for rows 0 to 3; in every upper and lower
            ' table, column 2 holds a single value repeated down its rows.
            f_Upper1(1, 0) = 1
            f_Upper1(2, 0) = 0.7
            f_Upper1(3, 0) = 0.7
            f_Upper1(0, 1) = 0.85
            f_Upper1(1, 1) = 0.85
            f_Upper1(2, 1) = 0.7
            f_Upper1(3, 1) = 0.7
            f_Upper1(0, 2) = 0.7
            f_Upper1(1, 2) = 0.7
            f_Upper1(2, 2) = 0.7
            f_Upper1(3, 2) = 0.7
            '階数2・上部
            f_Upper2(0, 0) = 1
            ' Values fall down column 0 (1, 0.8, 0.6, 0.35), and row 3 is 0.35 in all three
            ' columns.
            f_Upper2(1, 0) = 0.8
            f_Upper2(2, 0) = 0.6
            f_Upper2(3, 0) = 0.35
            f_Upper2(0, 1) = 0.7
            f_Upper2(1, 1) = 0.6
            f_Upper2(2, 1) = 0.5
            f_Upper2(3, 1) = 0.35
            f_Upper2(0, 2) = 0.35
            f_Upper2(1, 2) = 0.35
            f_Upper2(2, 2) = 0.35
            f_Upper2(3, 2) = 0.35
            '階数3・上部
            f_Upper3(0, 0) = 1
            f_Upper3(1, 0) = 0.65
            f_Upper3(2, 0) = 0.45
            f_Upper3(3, 0) = 0.25
            f_Upper3(0, 1) = 0.6
            f_Upper3(1, 1) = 0.45
            f_Upper3(2, 1) = 0.35
            f_Upper3(3, 1) = 0.25
            f_Upper3(0, 2) = 0.25
            f_Upper3(1, 2) = 0.25
            f_Upper3(2, 2) = 0.25
            f_Upper3(3, 2) = 0.25
            '階数4・上部
            f_Upper4(0, 0) = 1
            f_Upper4(1, 0) = 0.5
            f_Upper4(2, 0) = 0.35
            f_Upper4(3, 0) = 0.2
            f_Upper4(0, 1) = 0.6
            f_Upper4(1, 1) = 0.35
            f_Upper4(2, 1) = 0.3
            f_Upper4(3, 1) = 0.2
            f_Upper4(0, 2) = 0.2
            f_Upper4(1, 2) = 0.2
            f_Upper4(2, 2) = 0.2
            f_Upper4(3, 2) = 0.2
            '階数1・下部
            f_Lower1(0, 0) = 1
            ' Every entry of this table is 1, so lookups in it never reduce a value.
            f_Lower1(1, 0) = 1
            f_Lower1(2, 0) = 1
            f_Lower1(3, 0) = 1
            f_Lower1(0, 1) = 1
            f_Lower1(1, 1) = 1
            f_Lower1(2, 1) = 1
            f_Lower1(3, 1) = 1
            f_Lower1(0, 2) = 1
            f_Lower1(1, 2) = 1
            f_Lower1(2, 2) = 1
            f_Lower1(3, 2) = 1
            '階数2・下部
            f_Lower2(0, 0) = 1
            f_Lower2(1, 0) = 1
            f_Lower2(2, 0) = 0.8
            f_Lower2(3, 0) = 0.8
            f_Lower2(0, 1) = 0.9
            f_Lower2(1, 1) = 0.9
            f_Lower2(2, 1) = 0.8
            f_Lower2(3, 1) = 0.8
            f_Lower2(0, 2) = 0.8
            f_Lower2(1, 2) = 0.8
            f_Lower2(2, 2) = 0.8
            f_Lower2(3, 2) = 0.8
            '階数3・下部
            f_Lower3(0, 0) = 1
            f_Lower3(1, 0) = 0.9
            f_Lower3(2, 0) = 0.7
            f_Lower3(3, 0) = 0.7
            f_Lower3(0, 1) = 0.85
            f_Lower3(1, 1) = 0.8
            f_Lower3(2, 1) = 0.7
            f_Lower3(3, 1) = 0.7
            f_Lower3(0, 2) = 0.7
            f_Lower3(1, 2) = 0.7
            f_Lower3(2, 2) = 0.7
            f_Lower3(3, 2) = 0.7
            '階数4・下部
            f_Lower4(0, 0) = 1
            f_Lower4(1, 0) = 0.8
            f_Lower4(2, 0) = 0.6
            f_Lower4(3, 0) = 0.6
            f_Lower4(0, 1) = 0.8
            f_Lower4(1, 1) = 0.7
            f_Lower4(2, 1) = 0.6
            f_Lower4(3, 1) = 0.6
            f_Lower4(0, 2) = 0.6
            f_Lower4(1, 2) = 0.6
            f_Lower4(2, 2) = 0.6
            f_Lower4(3, 2) = 0.6

            'Ca係数テーブル'
            '上階にCaが一つ'
            cd_Upper(0, 0) = 1      'α・β'
            ' Column 0 is for one Ca, and each further column adds one. Row 2 falls fastest across
            ' the columns: 0.7, 0.35, 0.25, 0.2.
            cd_Upper(1, 0) = 0.85
            cd_Upper(2, 0) = 0.7
            '上階にCaが二つ'
            cd_Upper(0, 1) = 1      'α・β'
            cd_Upper(1, 1) = 0.7
            cd_Upper(2, 1) = 0.35
            '上階にCaが三つ'
            cd_Upper(0, 2) = 1      'α・β'
            cd_Upper(1, 2) = 0.6
            cd_Upper(2, 2) = 0.25
            '上階にCaが四つ'
            cd_Upper(0, 3) = 1      'α・β'
            cd_Upper(1, 3) = 0.6
            cd_Upper(2, 3) = 0.2
            '下階'
            cd_Lower(0, 0) = 1
            ' Column 0 is 1 in every row, so with a single Ca the lower factor leaves a value
            ' unchanged.
            cd_Lower(1, 0) = 1
            cd_Lower(2, 0) = 1
            '下階にCaが二つ'
            cd_Lower(0, 1) = 1
            cd_Lower(1, 1) = 0.9
            cd_Lower(2, 1) = 0.8
            '下階にCaが三つ'
            cd_Lower(0, 2) = 1
            cd_Lower(1, 2) = 0.8
            cd_Lower(2, 2) = 0.7
            '下階にCaが四つ'
            cd_Lower(0, 3) = 1
            cd_Lower(1, 3) = 0.8
            cd_Lower(2, 3) = 0.6

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 低減係数E（4分割法）設定処理
    ''' </summary>
    Public Sub setE_4Sval()

        ' The diagonal holds the table's largest values (1 here, 0.9 or 1 in Yuka2, 0.8 or 1 in
        ' Yuka3). Entries far from the diagonal, such as (0,4) at 0.55, are the smallest.
        teigenE_4S_Yuka1(0, 0) = 1        '低減係数E（4分割法）(4階上階）'
        teigenE_4S_Yuka1(1, 0) = 0.7
        teigenE_4S_Yuka1(2, 0) = 0.65
        teigenE_4S_Yuka1(3, 0) = 0.6
        teigenE_4S_Yuka1(4, 0) = 0.55

        teigenE_4S_Yuka1(0, 1) = 0.7
        teigenE_4S_Yuka1(1, 1) = 1
        teigenE_4S_Yuka1(2, 1) = 1
        teigenE_4S_Yuka1(3, 1) = 0.75
        teigenE_4S_Yuka1(4, 1) = 0.7

        teigenE_4S_Yuka1(0, 2) = 0.65
        teigenE_4S_Yuka1(1, 2) = 1
        teigenE_4S_Yuka1(2, 2) = 1
        teigenE_4S_Yuka1(3, 2) = 1
        teigenE_4S_Yuka1(4, 2) = 1

        teigenE_4S_Yuka1(0, 3) = 0.6
        teigenE_4S_Yuka1(1, 3) = 0.75
        teigenE_4S_Yuka1(2, 3) = 1
        teigenE_4S_Yuka1(3, 3) = 1
        teigenE_4S_Yuka1(4, 3) = 1

        teigenE_4S_Yuka1(0, 4) = 0.55
        teigenE_4S_Yuka1(1, 4) = 0.7
        teigenE_4S_Yuka1(2, 4) = 1
        teigenE_4S_Yuka1(3, 4) = 1
        teigenE_4S_Yuka1(4, 4) = 1

        ' Same symmetric layout as Yuka1, with most entries lower by 0.05 or 0.1; the lower-right
        ' 2x2 corner stays at 1.
        teigenE_4S_Yuka2(0, 0) = 0.9        '低減係数E（4分割法）(4階上階)'
        teigenE_4S_Yuka2(1, 0) = 0.65
        teigenE_4S_Yuka2(2, 0) = 0.6
        teigenE_4S_Yuka2(3, 0) = 0.55
        teigenE_4S_Yuka2(4, 0) = 0.5

        teigenE_4S_Yuka2(0, 1) = 0.65
        teigenE_4S_Yuka2(1, 1) = 0.9
        teigenE_4S_Yuka2(2, 1) = 0.9
        teigenE_4S_Yuka2(3, 1) = 0.7
        teigenE_4S_Yuka2(4, 1) = 0.65

        teigenE_4S_Yuka2(0, 2) = 0.6
        teigenE_4S_Yuka2(1, 2) = 0.9
        teigenE_4S_Yuka2(2, 2) = 0.9
        teigenE_4S_Yuka2(3, 2) = 0.9
        teigenE_4S_Yuka2(4, 2) = 0.9

        teigenE_4S_Yuka2(0, 3) = 0.55
        teigenE_4S_Yuka2(1, 3) = 0.7
        teigenE_4S_Yuka2(2, 3) = 0.9
        teigenE_4S_Yuka2(3, 3) = 1
        teigenE_4S_Yuka2(4, 3) = 1

        teigenE_4S_Yuka2(0, 4) = 0.5
        teigenE_4S_Yuka2(1, 4) = 0.65
        teigenE_4S_Yuka2(2, 4) = 0.9
        teigenE_4S_Yuka2(3, 4) = 1
        teigenE_4S_Yuka2(4, 4) = 1

        ' Same layout again, lower still, with 0.8 on most of the diagonal and 1 only in the
        ' lower-right corner.
        teigenE_4S_Yuka3(0, 0) = 0.8        '低減係数E（4分割法）(4階上階)'
        teigenE_4S_Yuka3(1, 0) = 0.6
        teigenE_4S_Yuka3(2, 0) = 0.55
        teigenE_4S_Yuka3(3, 0) = 0.5
        teigenE_4S_Yuka3(4, 0) = 0.45

        teigenE_4S_Yuka3(0, 1) = 0.6
        teigenE_4S_Yuka3(1, 1) = 0.8
        teigenE_4S_Yuka3(2, 1) = 0.8
        teigenE_4S_Yuka3(3, 1) = 0.6
        teigenE_4S_Yuka3(4, 1) = 0.55

        teigenE_4S_Yuka3(0, 2) = 0.55
        teigenE_4S_Yuka3(1, 2) = 0.8
        teigenE_4S_Yuka3(2, 2) = 0.8
        teigenE_4S_Yuka3(3, 2) = 0.8
        teigenE_4S_Yuka3(4, 2) = 0.8

        teigenE_4S_Yuka3(0, 3) = 0.5
        teigenE_4S_Yuka3(1, 3) = 0.6
        teigenE_4S_Yuka3(2, 3) = 0.8
        teigenE_4S_Yuka3(3, 3) = 1
        teigenE_4S_Yuka3(4, 3) = 1

        teigenE_4S_Yuka3(0, 4) = 0.45
        teigenE_4S_Yuka3(1, 4) = 0.55
        teigenE_4S_Yuka3(2, 4) = 0.8
        teigenE_4S_Yuka3(3, 4) = 1
        teigenE_4S_Yuka3(4, 4) = 1

    End Sub


    ''' <summary>
    ''' 低減係数E（片側片流れの場合）設定処理
    ''' </summary>
    Public Sub setE_Henval()
        ' Stored as (row, column): column 0 is all 1, and columns 1 and 2 fall as the row rises,
        ' both reaching 0.3 at row 2.
        teigenE_Hen(0, 0) = 1           '低減係数E(片側片流れの場合）'
        teigenE_Hen(1, 0) = 1
        teigenE_Hen(2, 0) = 1
        teigenE_Hen(0, 1) = 0.7
        teigenE_Hen(1, 1) = 0.5
        teigenE_Hen(2, 1) = 0.3
        teigenE_Hen(0, 2) = 0.6
        teigenE_Hen(1, 2) = 0.45
        teigenE_Hen(2, 2) = 0.3
    End Sub

    ''' <summary>
    ''' Fills four 6x6 tables, each with a zero row 0. Some columns repeat elsewhere: cTai2 column 0
    ''' equals cTai1 column 1, and ckTai2 columns 0, 1 and 2 equal ckTai1 columns 1, 3 and 5.
    ''' </summary>
    Public Sub setC_tai()
        '表_1 準耐力壁（耐力要素算定しない場合）'
        cTai1(0, 0) = 0         'H1'
        ' Within columns 0 to 4, each column rises with the row index, from 0.2 to 0.24 here.
        cTai1(1, 0) = 0.2
        cTai1(2, 0) = 0.22
        cTai1(3, 0) = 0.23
        cTai1(4, 0) = 0.24
        cTai1(5, 0) = 0.24

        cTai1(0, 1) = 0         'H2'
        cTai1(1, 1) = 0.36
        cTai1(2, 1) = 0.39
        cTai1(3, 1) = 0.42
        cTai1(4, 1) = 0.45
        cTai1(5, 1) = 0.48

        cTai1(0, 2) = 0         'H3'
        cTai1(1, 2) = 0.49
        cTai1(2, 2) = 0.54
        cTai1(3, 2) = 0.59
        cTai1(4, 2) = 0.65
        cTai1(5, 2) = 0.71

        cTai1(0, 3) = 0         'H4'
        cTai1(1, 3) = 0.6
        cTai1(2, 3) = 0.68
        cTai1(3, 3) = 0.75
        cTai1(4, 3) = 0.84
        cTai1(5, 3) = 0.93

        cTai1(0, 4) = 0         'H5'
        cTai1(1, 4) = 0.7
        cTai1(2, 4) = 0.8
        cTai1(3, 4) = 0.89
        cTai1(4, 4) = 1.02
        cTai1(5, 4) = 1.15

        cTai1(0, 5) = 0
        ' This unlabeled sixth column starts with a low row 1 (0.48) and then rises to 1.36.
        cTai1(1, 5) = 0.48
        cTai1(2, 5) = 0.92
        cTai1(3, 5) = 1.02
        cTai1(4, 5) = 1.19
        cTai1(5, 5) = 1.36

        ' 表_２　筋かい（片側に設けた場合）の耐力の特性値'
        cTai2(0, 0) = 0         'H1'
        ' Row 1 falls across columns 1 to 5 (0.48, 0.45, 0.44, 0.43, 0.43), while row 5 rises
        ' steeply to 2.54.
        cTai2(1, 0) = 0.36
        cTai2(2, 0) = 0.39
        cTai2(3, 0) = 0.42
        cTai2(4, 0) = 0.45
        cTai2(5, 0) = 0.48

        cTai2(0, 1) = 0         'H2'
        cTai2(1, 1) = 0.48
        cTai2(2, 1) = 0.68
        cTai2(3, 1) = 0.75
        cTai2(4, 1) = 0.84
        cTai2(5, 1) = 0.93

        cTai2(0, 2) = 0         'H3'
        cTai2(1, 2) = 0.45
        cTai2(2, 2) = 0.71
        cTai2(3, 2) = 1.02
        cTai2(4, 2) = 1.19
        cTai2(5, 2) = 1.36

        cTai2(0, 3) = 0         'H4'
        cTai2(1, 3) = 0.44
        cTai2(2, 3) = 0.66
        cTai2(3, 3) = 1.02
        cTai2(4, 3) = 1.5
        cTai2(5, 3) = 1.77

        cTai2(0, 4) = 0         'H5'
        cTai2(1, 4) = 0.43
        cTai2(2, 4) = 0.64
        cTai2(3, 4) = 0.94
        cTai2(4, 4) = 1.79
        cTai2(5, 4) = 2.17

        cTai2(0, 5) = 0
        cTai2(1, 5) = 0.43
        cTai2(2, 5) = 0.64
        cTai2(3, 5) = 0.94
        cTai2(4, 5) = 2.06
        cTai2(5, 5) = 2.54

        '表_3　準耐力壁等（耐力要素を算定する場合）（上段数値：α・β）'
        ckTai1(0, 0) = 0        'Hk1'
        ' Each labeled column rises with the row index; the later columns reach the largest values
        ' in any table here.
        ckTai1(1, 0) = 0.51
        ckTai1(2, 0) = 0.54
        ckTai1(3, 0) = 0.56
        ckTai1(4, 0) = 0.59
        ckTai1(5, 0) = 0.61

        ckTai1(0, 1) = 0        ' Hk2'
        ckTai1(1, 1) = 0.9
        ckTai1(2, 1) = 0.98
        ckTai1(3, 1) = 1.05
        ckTai1(4, 1) = 1.13
        ckTai1(5, 1) = 1.2

        ckTai1(0, 2) = 0    'Hk3'
        ckTai1(1, 2) = 1.26
        ckTai1(2, 2) = 1.37
        ckTai1(3, 2) = 1.48
        ckTai1(4, 2) = 1.64
        ckTai1(5, 2) = 1.77

        ckTai1(0, 3) = 0    'Hk4'
        ckTai1(1, 3) = 1.59
        ckTai1(2, 3) = 1.73
        ckTai1(3, 3) = 1.87
        ckTai1(4, 3) = 2.11
        ckTai1(5, 3) = 2.33

        ckTai1(0, 4) = 0    'Hk5'
        ckTai1(1, 4) = 1.53
        ckTai1(2, 4) = 2.08
        ckTai1(3, 4) = 2.25
        ckTai1(4, 4) = 2.56
        ckTai1(5, 4) = 2.87

        ckTai1(0, 5) = 0
        ckTai1(1, 5) = 0.66
        ckTai1(2, 5) = 2.42
        ckTai1(3, 5) = 2.61
        ckTai1(4, 5) = 2.98
        ckTai1(5, 5) = 3.4

        '表_3　準耐力壁等（耐力要素を算定する場合）（上段数値：γ（γ=α・β・δ））'
        ckTai2(0, 0) = 0    'Nk1'
        ' This column repeats ckTai1 column 1.
        ckTai2(1, 0) = 0.9
        ckTai2(2, 0) = 0.98
        ckTai2(3, 0) = 1.05
        ckTai2(4, 0) = 1.13
        ckTai2(5, 0) = 1.2

        ckTai2(0, 1) = 0    'Nk2'
        ckTai2(1, 1) = 1.59
        ckTai2(2, 1) = 1.73
        ckTai2(3, 1) = 1.87
        ckTai2(4, 1) = 2.11
        ckTai2(5, 1) = 2.33

        ckTai2(0, 2) = 0    'Nk3'
        ckTai2(1, 2) = 0.66
        ckTai2(2, 2) = 2.42
        ckTai2(3, 2) = 2.61
        ckTai2(4, 2) = 2.98
        ckTai2(5, 2) = 3.4

        ckTai2(0, 3) = 0
        ' These unlabeled columns start low in rows 1 and 2 and then jump, for example from 1.08
        ' to 3.31 in column 3.
        ckTai2(1, 3) = 0.53
        ckTai2(2, 3) = 1.08
        ckTai2(3, 3) = 3.31
        ckTai2(4, 3) = 3.77
        ckTai2(5, 3) = 4.43

        ckTai2(0, 4) = 0
        ckTai2(1, 4) = 0.5
        ckTai2(2, 4) = 0.85
        ckTai2(3, 4) = 3.97
        ckTai2(4, 4) = 4.52
        ckTai2(5, 4) = 5.43

        ckTai2(0, 5) = 0
        ckTai2(1, 5) = 0.48
        ckTai2(2, 5) = 0.76
        ckTai2(3, 5) = 1.38
        ckTai2(4, 5) = 5.25
        ckTai2(5, 5) = 6.39

    End Sub


    ''' <summary>
    ''' 必要耐力算出処理（4分割法の場合）
    ''' </summary>
    ''' <returns></returns>
    Public Function CalcNeedTperM() As Boolean
        ' Calls setQrm first, so the QrmS tables are filled here; CheckQr_UP_LOW reads them
        ' without filling them itself.
        Try
            Dim tmpYH As Integer = 0            'X2の上下・左右の判定用
            Dim tmpQrm(3, 3) As Decimal         '処理用必要耐力格納用配列


            setQrm()
            ' A Siyou outside 0 to 2 matches no case, so tmpQrm stays its freshly declared
            ' all-zero array and both rates come out as 0.
            Select Case tINFO.Siyou
                Case 0
                    tmpQrm = QrmS01
                Case 1
                    tmpQrm = QrmS02
                Case 2
                    tmpQrm = QrmS03
            End Select

            ' The row is the storey index and the column is 0. For example, Siyou 1 with FlCnt 1
            ' gives QrmS02(1,0) = 1.06 here and QrmS02(1,1) = 0.53 for Qrm02. An FlCnt of 3 reads
            ' the unfilled zero row, and an FlCnt above 3 throws and is reported below.
            needTINFO.Qrm01 = tmpQrm(tINFO.FlCnt, tmpYH) 'X1の必要耐力負担率取得

            ' Qrm02 is written only when there is an upper storey. Otherwise it keeps whatever
            ' value it held before, which CalcNeedT and CalcE_4S read only when FlCnt > 0.
            If tINFO.FlCnt > 0 Then
                tmpYH = 1
                needTINFO.Qrm02 = tmpQrm(tINFO.FlCnt, tmpYH)   'X2の必要耐力負担率取得
            End If

            Return True

        Catch ex As Exception
            MsgBoxErr("必要耐力算出時にエラーが発生しました。" &
                      "エラー詳細：" & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 低減係数E（4Sの場合）算出処理
    ''' </summary>
    ''' <param name="baseCnt"></param>
    Public Function CalcE_4S(ByVal baseCnt As Integer) As Boolean
        Dim tmpYH As Integer = 0            'X2の上下・左右の判定用
        Dim tmpKani As Decimal              '係数（階数）
        Try
            ' The constant comes from tInfo_KonStr indexed by tINFO.KonStc; together with TiikiZ
            ' and the tInfo_Jiban entry, it forms baseVal, a factor common to every result.
            Dim konstVal As Decimal = tInfo_KonStr(tINFO.KonStc)
            ' The 1.13 factor applies only when there is an upper storey and Keijou1 is 0. It
            ' scales only the first-floor results; the second-floor results use 1.0.
            If tINFO.FlCnt = 0 Then
                tmpKani = 1
            Else
                If tINFO.Keijou1 = 0 Then
                    tmpKani = 1.13
                Else
                    tmpKani = 1
                End If
            End If
            Dim baseVal As Decimal = tINFO.TiikiZ * tInfo_Jiban(tINFO.Jiban) * konstVal
            Dim snowVal As Decimal = tINFO.SnowVal    '積雪用軸力係数(TYPE_A,B用)
            Dim UpLoVal As Decimal      '上下・左右で判定された値
            '階数1
            If CalcKH(flSINFO_1, HouInfo_1, needTINFO.A1_ka, needTINFO.A1_kb, needTINFO.A1_ha, needTINFO.A1_hb) = False Then
                ' CalcKH has already shown its own message on failure, so this path returns False
                ' without one.
                Return False
            End If

            'X方向の場合
            UpLoVal = CheckQr_UP_LOW(baseCnt, "KA")
            ' Each first-floor strip uses its own rate from CheckQr_UP_LOW, plus snowVal, times
            ' its area and the common factors; Format then rounds to two decimals. For example,
            ' area 10, rate 0.83, snowVal 0, baseVal 1 and factor 1.13 give 9.379, stored as 9.38.
            needTINFO.Res1_ka = CType(Format((needTINFO.A1_ka * (UpLoVal + snowVal) * baseVal * tmpKani), "######0.00"), Decimal)
            UpLoVal = CheckQr_UP_LOW(baseCnt, "KB")
            needTINFO.Res1_kb = CType(Format((needTINFO.A1_kb * (UpLoVal + snowVal) * baseVal * tmpKani), "######0.00"), Decimal)
            UpLoVal = CheckQr_UP_LOW(baseCnt, "HA")
            needTINFO.Res1_ha = CType(Format((needTINFO.A1_ha * (UpLoVal + snowVal) * baseVal * tmpKani), "######0.00"), Decimal)
            UpLoVal = CheckQr_UP_LOW(baseCnt, "HB")
            needTINFO.Res1_hb = CType(Format((needTINFO.A1_hb * (UpLoVal + snowVal) * baseVal * tmpKani), "######0.00"), Decimal)

            ' The second floor uses needTINFO.Qrm02, the same rate for all four strips, so
            ' CalcNeedTperM must run before this to set it.
            If tINFO.FlCnt > 0 Then
                '階数2
                If CalcKH(flSINFO_2, HouInfo_2, needTINFO.A2_ka, needTINFO.A2_kb, needTINFO.A2_ha, needTINFO.A2_hb) = False Then
                    Return False
                End If

                ' The areas A2_* come from the CalcKH call on flSINFO_2 and HouInfo_2 just above.
                needTINFO.Res2_ka = CType(Format((needTINFO.A2_ka * (needTINFO.Qrm02 + snowVal) * baseVal * 1.0), "######0.00"), Decimal)
                needTINFO.Res2_kb = CType(Format((needTINFO.A2_kb * (needTINFO.Qrm02 + snowVal) * baseVal * 1.0), "######0.00"), Decimal)
                needTINFO.Res2_ha = CType(Format((needTINFO.A2_ha * (needTINFO.Qrm02 + snowVal) * baseVal * 1.0), "######0.00"), Decimal)
                needTINFO.Res2_hb = CType(Format((needTINFO.A2_hb * (needTINFO.Qrm02 + snowVal) * baseVal * 1.0), "######0.00"), Decimal)

            End If
            Return True
        Catch ex As Exception
            MsgBoxErr("必要耐力算出時（4分割法）にエラーが発生しました。" &
                      "エラー詳細：" & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' K,H値算出処理呼び出し
    ''' </summary>
    ''' <param name="tmpSinfo"></param>
    ''' <param name="tmpHouInfo"></param>
    ''' <param name="kaS"></param>
    ''' <param name="kbS"></param>
    ''' <param name="haS"></param>
    ''' <param name="hbS"></param>
    ''' <returns></returns>
    Public Function CalcKH(ByVal tmpSinfo As FLOOR_S(),
                           ByVal tmpHouInfo As Houraku,
                           ByRef kaS As Decimal, ByRef kbS As Decimal, ByRef haS As Decimal, ByRef hbS As Decimal) As Boolean

        ' The four ByRef totals are reset first, so whatever the caller passed in is discarded and
        ' an empty rectangle array yields four zeros and True.
        Try
            kaS = 0 : kbS = 0
            haS = 0 : hbS = 0

            Dim strX As Decimal
            Dim endX As Decimal
            Dim strY As Decimal
            Dim endY As Decimal

            ' Each FLOOR_S entry is an axis-aligned rectangle from (lx, ly) to (lxe, lye). Only
            ' the part of it inside each edge strip is added, so a rectangle wholly in the middle
            ' of the floor adds nothing.
            For fCnt As Integer = 0 To tmpSinfo.Length - 1
                strX = tmpSinfo(fCnt).lx
                endX = tmpSinfo(fCnt).lxe
                strY = tmpSinfo(fCnt).ly
                endY = tmpSinfo(fCnt).lye

                'Ka'
                If endY > CType((tmpHouInfo.lyk * 3 + tmpHouInfo.ys), Decimal) Then
                    ' Ka is the top strip above ys + 3*lyk; a straddling rectangle counts only its
                    ' part above that line. For example, with ys 0 and lyk 2 the line is 6, so a
                    ' rectangle 3 wide spanning y 4 to 8 adds 3*(8-6) = 6.
                    If strY < CType((tmpHouInfo.lyk * 3 + tmpHouInfo.ys), Decimal) Then
                        kaS += CType(((endX - strX) * (endY - (tmpHouInfo.lyk * 3 + tmpHouInfo.ys))), Decimal)
                    Else
                        kaS += CType(((endX - strX) * (endY - strY)), Decimal)
                    End If
                End If
                'Kb'
                If strY < CType((tmpHouInfo.lyk + tmpHouInfo.ys), Decimal) Then
                    ' Kb is the bottom strip below ys + lyk. With ys 0 and lyk 2, a rectangle 3
                    ' wide spanning y 0 to 3 is clipped at 2 and adds 3*2 = 6; one ending below 2
                    ' is added whole.
                    If endY < CType((tmpHouInfo.lyk + tmpHouInfo.ys), Decimal) Then
                        kbS += CType(((endX - strX) * (endY - strY)), Decimal)
                    Else
                        kbS += CType(((endX - strX) * ((tmpHouInfo.lyk + tmpHouInfo.ys) - strY)), Decimal)
                    End If
                End If

                'Ha'
                If strX < CType((tmpHouInfo.lxh + tmpHouInfo.xs), Decimal) Then
                    ' Ha is the left strip left of xs + lxh. A rectangle crossing that line counts
                    ' only its width up to the line, times its full height.
                    If endX > CType((tmpHouInfo.lxh + tmpHouInfo.xs), Decimal) Then
                        haS += CType((((tmpHouInfo.lxh + tmpHouInfo.xs) - strX) * (endY - strY)), Decimal)
                    Else
                        haS += CType(((endX - strX) * (endY - strY)), Decimal)
                    End If
                End If

                'Hb'
                If endX > CType((tmpHouInfo.lxh * 3 + tmpHouInfo.xs), Decimal) Then
                    ' Hb is the right strip right of xs + 3*lxh, and it mirrors Ha. A rectangle
                    ' starting exactly on the line falls to the clipping branch, which then equals
                    ' its full area anyway.
                    If strX > CType((tmpHouInfo.lxh * 3 + tmpHouInfo.xs), Decimal) Then
                        hbS += CType(((endX - strX) * (endY - strY)), Decimal)
                    Else
                        hbS += CType(((endX - (tmpHouInfo.lxh * 3 + tmpHouInfo.xs)) * (endY - strY)), Decimal)
                    End If
                End If
            Next
            Return True
        Catch ex As Exception
            MsgBoxErr("低減係数E（4分割法）算出時にエラーが発生しました。" &
                      "エラー詳細：" & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 補正保有耐力壁中心寸法を取得（４分割法用）
    ''' </summary>
    ''' <param name="tmpSinfo"></param>
    ''' <param name="tmpInfo"></param>
    ''' <returns></returns>
    Public Function getHourakuInfo(ByVal tmpSinfo As FLOOR_S(), ByRef tmpInfo As Houraku) As Boolean
        Try
            ' Builds the bounding box of all rectangles: the first entry seeds it, and later
            ' entries widen it with Min and Max. With an empty array the loop does not run, and
            ' xs, xe, ys and ye keep the caller's values.
            For fCnt As Integer = 0 To tmpSinfo.Length - 1
                If fCnt = 0 Then
                    tmpInfo.xs = tmpSinfo(fCnt).lx
                    tmpInfo.xe = tmpSinfo(fCnt).lxe
                    tmpInfo.ys = tmpSinfo(fCnt).ly
                    tmpInfo.ye = tmpSinfo(fCnt).lye
                Else
                    tmpInfo.xs = Math.Min(tmpInfo.xs, tmpSinfo(fCnt).lx)
                    tmpInfo.xe = Math.Max(tmpInfo.xe, tmpSinfo(fCnt).lxe)

                    tmpInfo.ys = Math.Min(tmpInfo.ys, tmpSinfo(fCnt).ly)
                    tmpInfo.ye = Math.Max(tmpInfo.ye, tmpSinfo(fCnt).lye)
                End If
            Next
            ' The two axes are treated differently: lxk is the full width but lyk a quarter of the
            ' depth, while lxh is a quarter of the width and lyh the full depth. The quarters are
            ' rounded to three decimals by Format, so a depth of 9.1 gives lyk 2.275.
            tmpInfo.lxk = tmpInfo.xe - tmpInfo.xs
            tmpInfo.lyk = Val(Format(((tmpInfo.ye - tmpInfo.ys) / 4), "##0.000"))

            'Add 20200430
            '略算法のため片側の幅を算出'
            tmpInfo.lxh = Val(Format(((tmpInfo.xe - tmpInfo.xs) / 4), "##0.000"))
            tmpInfo.lyh = tmpInfo.ye - tmpInfo.ys
            'End Add

            Return True
        Catch ex As Exception
            ' Unlike the other routines here, a failure returns False without showing a message.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 上下・左右判定ロジック
    ''' </summary>
    ''' <returns></returns>
    Private Function CheckQr_UP_LOW(ByVal baseCnt As Integer, ByVal target As String) As Decimal
        Dim tmpYH As Integer = 0            'X2の上下・左右の判定用
        Dim tmpQrm(3, 3) As Decimal

        ' Reads the QrmS tables without calling setQrm, so the rates are only non-zero after
        ' CalcNeedTperM has run.
        Try
            '必要耐力率を設定(検討void）'
            Select Case tINFO.Siyou
                Case 0
                    tmpQrm = QrmS01
                Case 1
                    tmpQrm = QrmS02
                Case 2
                    tmpQrm = QrmS03
            End Select
            tmpYH = 0

            ' With baseCnt 0 the row stays 0 for every strip. Otherwise row 1 is chosen when the
            ' upper floor's bounds (HouInfo_2) reach into that strip of the lower floor
            ' (HouInfo_1). For example, with HouInfo_1 ys 0 and lyk 2, the KA line is 6, so a
            ' HouInfo_2.ye of 7 selects row 1.
            If baseCnt >= 1 Then
                Select Case target
                    Case "KA"
                        If HouInfo_2.ye >= (HouInfo_1.lyk * 3 + HouInfo_1.ys) Then
                            tmpYH = 1
                        End If
                        Exit Select
                    Case "KB"
                        If HouInfo_2.ys <= (HouInfo_1.lyk + HouInfo_1.ys) Then
                            tmpYH = 1
                        End If
                        Exit Select
                    Case "HA"
                        If HouInfo_2.xs <= (HouInfo_1.lxh + HouInfo_1.xs) Then
                            tmpYH = 1
                        End If
                        Exit Select
                    Case "HB"
                        If HouInfo_2.xe >= (HouInfo_1.lxh * 3 + HouInfo_1.xs) Then
                            tmpYH = 1
                        End If
                        Exit Select
                End Select
            End If

            ' Only column 0 is read, so the result is QrmSxx(0,0) or QrmSxx(1,0); for Siyou 0 that
            ' is 0.28 or 0.83. A target other than the four codes keeps row 0.
            Return tmpQrm(tmpYH, 0)

        Catch ex As Exception
            MsgBoxErr("必要耐力算出時（4分割）にエラーが発生しました。" &
                      "エラー詳細：" & ex.Message)
            ' CalcE_4S uses this -1 directly in its arithmetic.
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' 必要耐力検討処理（通常の場合）
    ''' </summary>
    ''' <returns></returns>
    Public Function CalcNeedT() As Boolean
        Try

            '非表示項目の必要耐力を計算する'
            Dim konstVal As Decimal = tInfo_KonStr(tINFO.KonStc)
            ' The same storey factor as in CalcE_4S: 1.13 only for the first floor of a
            ' multistorey case with Keijou1 0.
            Dim tmpKani As Decimal              '係数（階数）
            If tINFO.FlCnt = 0 Then
                tmpKani = 1
            Else
                If tINFO.Keijou1 = 0 Then
                    tmpKani = 1.13
                Else
                    tmpKani = 1
                End If
            End If
            Dim baseVal As Decimal = tINFO.TiikiZ * tInfo_Jiban(tINFO.Jiban) * konstVal
            Dim snowVal As Decimal = tINFO.SnowVal    '積雪用軸力係数
            Dim tmpVal As String
            ' The area is S1 plus S1_ex. The product is rounded to three decimals by Format, and
            ' then Mid drops the last character, so for example 12.3456 becomes "12.346" and then
            ' 12.34.
            tmpVal = Format(((needTINFO.S1 + needTINFO.S1_ex) * (needTINFO.Qrm01 + snowVal) * baseVal * tmpKani), "######0.000")
            needTINFO.Res1 = CType(Val(Mid(tmpVal, 1, tmpVal.Length - 1)), Decimal)
            ' The second-floor result depends on Qrm02, so CalcNeedTperM must have set it first.
            If tINFO.FlCnt > 0 Then
                tmpVal = Format(((needTINFO.S2 + needTINFO.S2_ex) * (needTINFO.Qrm02 + snowVal) * baseVal * 1.0), "######0.000")
                needTINFO.Res2 = CType(Val(Mid(tmpVal, 1, tmpVal.Length - 1)), Decimal)
            End If
            Return True
        Catch ex As Exception
            MsgBoxErr("必要耐力算出時にエラーが発生しました。" &
                      "エラー詳細：" & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 柱、筋かい、壁単位の計算した値を積算する（標準区分のみ）
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <param name="colNum"></param>
    ''' <param name="wType"></param>
    ''' <returns></returns>
    Public Function getPwSum(ByVal dt As DataTable, ByVal colNum As Integer, Optional ByVal wType As Integer = 0) As String
        ' A missing table returns Nothing, not a formatted zero.
        getPwSum = Nothing
        Dim tmpSum As Decimal
        Try
            If dt Is Nothing Then
                Return Nothing
            End If
            For fCnt As Integer = 0 To dt.Rows.Count - 1
                ' Column 28 is the same index held in wTypeColNo. Rows with a null type are
                ' skipped, and only rows whose type equals wType (0 by default) add Val of the
                ' chosen column.
                If Not IsDBNull(dt.Rows(fCnt)(28)) Then
                    If Val(dt.Rows(fCnt)(28)) = wType Then
                        tmpSum += Val(dt.Rows(fCnt)(colNum))
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBoxErr("壁・柱の耐力詳細情報取得時にエラーが発生しました。" &
                      "詳細：" & ex.Message)
            ' After an error the sum is reset, so the caller gets a truncated zero rather than a
            ' partial total.
            tmpSum = 0
        End Try

        Return Kirisute(tmpSum)
    End Function

    ''' <summary>
    ''' Unlike getPwSum, this sums every row with no type filter and no Nothing check or error
    ''' handling; Val turns non-numeric cells into 0.
    ''' </summary>
    Public Function getSwSum(ByVal dt As System.Data.DataTable, ByVal colNum As Integer) As String

        Dim rCnt As Integer
        Dim tmpSum As Decimal
        For rCnt = 0 To dt.Rows.Count - 1
            tmpSum += Val(dt.Rows(rCnt)(colNum))
        Next

        Return Kirisute(tmpSum)
    End Function

    ''' <summary>
    ''' 柱の計算した値を積算する
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <param name="colNum"></param>
    ''' <returns></returns>
    Public Function getPcSum(ByVal dt As System.Data.DataTable, ByVal colNum As Integer) As Decimal
        ' Cells are added as they are, without Val, so a non-numeric or null cell throws and the
        ' error branch returns zero. In a Decimal function, Return Nothing gives 0.
        Dim tmpSum As Decimal
        Try
            If dt Is Nothing Then
                Return Nothing
            End If
            For rCnt = 0 To dt.Rows.Count - 1
                tmpSum += dt.Rows(rCnt)(colNum)
            Next
        Catch ex As Exception
            MsgBoxErr("柱の耐力詳細情報取得時にエラーが発生しました。" &
                      "詳細：" & ex.Message)
            tmpSum = 0
        End Try

        Return CType(Kirisute(tmpSum), Decimal)
    End Function

    ''' <summary>
    ''' 値の桁落とし
    ''' </summary>
    ''' <param name="target"></param>
    ''' <returns></returns>
    Public Function Kirisute(ByVal target As Decimal) As String
        ' Truncates to two decimals by rounding to three with Format and then dropping the last
        ' character with Mid. For example, 1.2345 gives "1.235" and then 1.23, but 1.2399 gives
        ' "1.240" and then 1.24. The Decimal result is returned as a String.
        Dim dispStr As String
        dispStr = Format(target, "######0.000")
        Return (CType(Mid(dispStr, 1, dispStr.Length - 1), Decimal))
    End Function

    ''' <summary>
    ''' 値の桁数書式整形処理
    ''' </summary>
    ''' <param name="dat"></param>
    ''' <param name="keta"></param>
    ''' <returns></returns>
    Public Function ketaMake(ByVal dat As String, ByVal keta As Integer) As String
        ' Builds the pattern "#0" plus a decimal point and keta zeros, so keta 2 gives "#0.00" and
        ' "3.456" is shown as "3.46". A keta of 0 or less keeps "#0".
        Dim tmp As String
        tmp = "#0"
        If keta = 0 Then
            Return Format(Val(dat), tmp)
        Else
            For cnt As Integer = 0 To keta - 1
                If cnt = 0 Then
                    tmp = tmp & "."
                End If
                tmp = tmp & "0"

            Next
            ' An empty string is shown as zero in the built pattern, for example "0.00" for keta
            ' 2.
            If dat = "" Then
                Return Format(0, tmp)
            End If
            Return Format(Val(dat), tmp)
        End If

    End Function

    ''' <summary>
    ''' 指定桁数で小数点数値を切り捨てるを行う（実数用）
    ''' </summary>
    ''' <param name="dValue">対象となる値</param>
    ''' <param name="iDigits">有効とする小数部の桁数</param>
    ''' <returns>切り捨て後の値</returns>
    Public Function ToRoundDown(ByVal dValue As Double,
         ByVal iDigits As Integer) As Double

        ' Scales by 10^iDigits, then rounds toward zero: Floor for positives and Ceiling
        ' otherwise. For example, 1.239 with 2 digits gives 1.23, and -1.239 gives -1.23.
        Dim dCoef As Double = System.Math.Pow(10, iDigits)
        If dValue > 0 Then
            Return System.Math.Floor(dValue * dCoef) / dCoef
        Else
            Return System.Math.Ceiling(dValue * dCoef) / dCoef
        End If
    End Function


    ''' <summary>
    ''' 低減係数E（4S）の計算
    ''' </summary>
    ''' <param name="Ka"></param>
    ''' <param name="Kb"></param>
    ''' <returns></returns>
    Public Function calkEKFL_4S(ByVal Ka As Single, ByVal Kb As Single) As Single
        Dim MinVal As Single
        Dim MaxVal As Single
        Dim tmpE As Single
        Dim Ea As Single            '低減係数Eの上(Type_A,Type_B)'
        Dim Ed As Single            '低減係数Eの下(Type_C)'

        ' Only the ratio of the smaller to the larger value matters, so the order of Ka and Kb is
        ' irrelevant. When both are zero, the Single division yields NaN rather than an error.
        MinVal = Math.Min(Ka, Kb)
        MaxVal = Math.Max(Ka, Kb)

        Select Case tINFO.Yuka
            Case 0  ' 根太床の場合
                ' For example, Ka 0.3 and Kb 1.0 give a ratio of 0.3, below 0.5, so E = 1.3 / 2 =
                ' 0.65; a ratio of 0.5 or more gives exactly 1.
                If (MinVal / MaxVal) >= 0.5 Then
                    tmpE = 1.0
                Else
                    tmpE = (MinVal + MaxVal) / (2 * MaxVal)
                End If
                Exit Select
            Case 1  '合板あり'
                ' E is the mean of two rules. For Ka 0.4 and Kb 1.0, Ea = 1.4 / 2 = 0.7 and Ed =
                ' 1.4 / 2.5 = 0.56, so E = 0.63. Ed tests the minimum value itself against 1, not
                ' the ratio.
                If (MinVal / MaxVal) >= 0.5 Then
                    Ea = 1.0
                Else
                    Ea = (MinVal + MaxVal) / (2 * MaxVal)
                End If
                If MinVal >= 1.0 Then
                    Ed = 1.0
                Else
                    Ed = (MinVal + MaxVal) / (2.5 * MaxVal)
                End If

                tmpE = (Ea + Ed) / 2

                Exit Select
            Case 2  '根太レス'
                ' Only the 2.5 rule is applied, so Ka 0.4 and Kb 1.0 give 0.56. A Yuka outside 0
                ' to 2 leaves E at 0.
                If MinVal >= 1.0 Then
                    tmpE = 1.0
                Else
                    tmpE = (MinVal + MaxVal) / (2.5 * MaxVal)
                End If
                Exit Select
        End Select
        Return tmpE
    End Function

    ''' <summary>
    ''' 斜め壁の中心位置Y座標の算出処理
    ''' </summary>
    Public Sub reCalcWallData()
        ' Both the X and the Y tables are processed only when Wds_X1 is set; the strings "X1" and
        ' "Y1" tell doRecalcWall the floor and the direction.
        If Wds_X1 IsNot Nothing Then
            doRecalcWall(Wdt_X1, "X1")
            doRecalcWall(Wdt_Y1, "Y1")
        End If
    End Sub

    ''' <summary>
    ''' 壁の低減係数fを算定
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <returns></returns>
    Public Function doRecalcWall(ByVal dt As DataTable, ByVal strFlr As String) As Boolean

        Dim f As Decimal
        Const glWtype As Integer = 0        '壁
        ' The last character of strFlr is the floor number and an X anywhere selects direction 0,
        ' so "Y1" gives floor 1 and direction 1.
        Dim tmpFlrNo As Integer = CInt(Right(strFlr, 1))     '階数
        Dim tmpWtype As Integer
        If InStr(strFlr, "X") > 0 Then
            tmpWtype = 0
        Else
            tmpWtype = 1
        End If
        Try
            Dim dRow As DataRow
            Dim tmpC As Decimal
            Dim tmpWNo As Integer
            Dim tmpYukaNo As Integer                '床用低減係数取得用
            Dim tmpKisoNo As Integer                '基礎用低減係数取得用

            For rCnt As Integer = 0 To dt.Rows.Count - 1
                dRow = dt.Rows(rCnt)
                ' Only rows with Wtype 0 are rewritten; other rows keep their fVal and pwi.
                If dRow("Wtype") = glWtype Then
                    tmpC = dRow("SumC")
                    ' SumC is capped at 10 before use, both for the lookup and for the pwi
                    ' product.
                    If tmpC >= 10.0 Then
                        tmpC = 10
                    End If
                    tmpWNo = dRow("Wname")

                    Dim wLen As Decimal = dRow("Wlen")      '壁長さ
                    ' The text codes become table indexes by position; a code not found maps to
                    ' index 0.
                    tmpYukaNo = getYukaCode(dRow("Yuka"))
                    tmpKisoNo = getKisoCode(dRow("Kiso"))
                    Dim wX As Decimal = CType(Val(dRow("Wx")), Decimal)
                    Dim wY As Decimal = CType(Val(dRow("Wy")), Decimal)
                    Dim tmpPos As String = ""

                    '20211122 Add(2F時の1階上下判定処理）
                    If tINFO.FlCnt = 0 Then
                        ' A single-storey building always uses the "H" table.
                        f = getFvalDetail("H", tmpC, tmpYukaNo, tmpKisoNo)
                    Else
                        Select Case tmpFlrNo
                            Case 1  '1階
                                ' On floor 1 of a multistorey building, checkLO_UP_ALL decides
                                ' whether the wall lies under the upper floor ("1F") or not ("H").
                                ' The "H" case is then marked with "*" in the displayed fVal.
                                tmpPos = checkLO_UP_ALL(tmpWNo, wX, wY, wLen, tmpWtype)
                                f = getFvalDetail(tmpPos, tmpC, tmpYukaNo, tmpKisoNo)
                                If tmpPos = "H" Then
                                    tmpPos = "*"
                                Else
                                    tmpPos = ""
                                End If
                            Case 2  '2階
                                ' Second-floor walls always use the "2F" table, which has no
                                ' foundation index.
                                f = getFvalDetail("2F", tmpC, tmpYukaNo, tmpKisoNo)
                        End Select
                    End If

                    '2階時の上下の処理（必要保耐力値を書き込み(表示用)）
                    Dim tmp = tmpPos & ketaMake(f, 2)
                    ' pwi is SumC times wall length times f, formatted to two decimals; for
                    ' example, C 2, length 1.5 and f 0.8 give 2.40.
                    Dim pw_val As Decimal = ketaMake((CType(tmpC, Double) * CType(Val(wLen), Double) * f), 2)
                    ' fVal holds the marker followed by f to two decimals, for example "*0.85" for
                    ' an uncovered first-floor wall.
                    dRow("fVal") = tmp
                    dRow("pwi") = pw_val
                End If
            Next

        Catch ex As Exception

            ' Rows updated before the error keep their new values; the error is logged through
            ' C_Trace and False is returned.
            doRecalcWall = False
            C_Trace.LogOut("ER", "壁の低減係数再計算時にエラーが発生しました。詳細：" & ex.Message, True)
            Exit Function
        End Try
        doRecalcWall = True

    End Function

    ''' <summary>
    ''' 低減係数fの検索処理
    ''' </summary>
    ''' <param name="fvalType"></param>
    ''' <param name="sumC"></param>
    ''' <param name="intYuka"></param>
    ''' <param name="intKiso"></param>
    ''' <returns></returns>
    Public Function getFvalDetail(ByVal fvalType As String, ByVal sumC As Decimal,
                                  ByVal intYuka As Integer, ByVal intKiso As Integer) As Decimal
        ' The default 0 is what the caller receives if an exception is caught below.
        getFvalDetail = 0
        Dim fCnt As Integer
        Dim tmpTargetVal1 As Single     '該当データよりも小さい方の枚数'
        Dim tmpTargetVal2 As Single     '該当データよりも大きい方の枚数'

        Dim tmpValued_1 As Single       'tmpTargetVal1に該当するf値
        Dim tmpValued_2 As Single       'tmpTargetVal2に該当するf値
        Dim tmpTargetVal1No As Integer  '該当データよりも小さい方の枚数'
        Dim tmpTargetVal2No As Integer  '該当データよりも大きい方の枚数'

        Dim tmpFval1 As Decimal         '検索したf値（データ1）'
        Dim tmpFval2 As Decimal         '検索したf値（データ2）'

        Try
            ' A total below 1 needs no reduction and returns 1 at once.
            If sumC < 1.0 Then
                tmpFval1 = 1
                Return tmpFval1
            End If
            '検索範囲を求める'
            If sumC < 2.0 Then
                ' fCnt is still 0 here, so totals from 1 up to 2 use the first entry of kjTargetP
                ' as both bracket ends, and totals of 7 or more use the last.
                tmpTargetVal1 = kjTargetP(fCnt)
                tmpTargetVal1No = 0
                tmpTargetVal2 = kjTargetP(fCnt)
                tmpTargetVal2No = 0
            ElseIf sumC >= 7.0 Then
                tmpTargetVal1 = kjTargetP(kjTargetP.Length - 1)
                tmpTargetVal1No = kjTargetP.Length - 1
                tmpTargetVal2 = kjTargetP(kjTargetP.Length - 1)
                tmpTargetVal2No = kjTargetP.Length - 1
            Else
                ' Scans the points in order for an exact match, which gives no interpolation, or
                ' the first larger point, which is paired with the point before it. This assumes
                ' kjTargetP rises.
                For fCnt = 0 To kjTargetP.Length - 1
                    If sumC = kjTargetP(fCnt) Then
                        tmpTargetVal1 = kjTargetP(fCnt)
                        tmpTargetVal1No = fCnt
                        tmpTargetVal2 = kjTargetP(fCnt)
                        tmpTargetVal2No = fCnt
                        Exit For
                    ElseIf sumC < kjTargetP(fCnt) Then
                        tmpTargetVal1 = kjTargetP(fCnt - 1)
                        tmpTargetVal1No = fCnt - 1
                        tmpTargetVal2 = kjTargetP(fCnt)
                        tmpTargetVal2No = fCnt
                        Exit For
                    End If
                Next fCnt
            End If

            '検索を行う'
            If fvalType = "H" Then
                ' The "H" and "1F" tables are indexed by point, floor code and foundation code,
                ' while "2F" uses only point and floor code. Any other type leaves both values 0,
                ' so 0 is returned.
                tmpValued_1 = kjListH(tmpTargetVal1No, intYuka, intKiso)
                tmpValued_2 = kjListH(tmpTargetVal2No, intYuka, intKiso)

            ElseIf fvalType = "1F" Then
                tmpValued_1 = kjList1F(tmpTargetVal1No, intYuka, intKiso)
                tmpValued_2 = kjList1F(tmpTargetVal2No, intYuka, intKiso)
            ElseIf fvalType = "2F" Then
                tmpValued_1 = kjList2F(tmpTargetVal1No, intYuka)
                tmpValued_2 = kjList2F(tmpTargetVal2No, intYuka)
            End If

            '値の比較を行う'
            If tmpValued_1 = tmpValued_2 Then
                ' Linear interpolation between the two bracketing points: for points 2 and 3 with
                ' f 0.8 and 0.6, a total of 2.5 gives 0.7.
                tmpFval1 = tmpValued_1
            Else
                tmpFval1 = ((tmpValued_2 - tmpValued_1) / (tmpTargetVal2 - tmpTargetVal1)) * (sumC - tmpTargetVal1) + tmpValued_1
            End If

            Return tmpFval1

        Catch ex As Exception
            MsgBoxErr("低減係数「f」算出時にエラーが発生しました。" &
                      "エラー詳細：" & ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' 高さが異なる壁の上下位置判定処理
    ''' </summary>
    ''' <param name="wNo"></param>
    ''' <param name="Wx"></param>
    ''' <param name="Wy"></param>
    ''' <param name="Wlen"></param>
    ''' <param name="houkou"></param>
    ''' <returns></returns>
    Private Function checkLO_UP_ALL(ByVal wNo As Integer, ByVal Wx As Decimal,
                                    ByVal Wy As Decimal, ByVal Wlen As Decimal,
                                    ByVal houkou As Integer) As String
        Dim wXs As Decimal
        Dim wYs As Decimal
        Dim wXe As Decimal
        Dim wYe As Decimal
        Dim rowA As Boolean = False
        Dim rowB As Boolean = False
        Dim rowC As Boolean = False
        Dim rowD As Boolean = False
        Dim nXY As Integer

        ' Numbers of 500 or more are diagonal walls. Their Nno is found by subtracting 300 from
        ' numbers of 600 or more and 200 otherwise (610 gives 310, 520 gives 320), and columns 1
        ' to 4 of that Wdt_N1 row give the start and end points.
        If wNo >= 500 Then

            If wNo >= 600 Then '斜め配置（Y軸）
                nXY = getNanameXY(Wdt_N1, wNo - 300)
            Else '斜め配置（X軸）
                nXY = getNanameXY(Wdt_N1, wNo - 200)
            End If

            wXs = Wdt_N1.Rows(nXY)(1)
            wYs = Wdt_N1.Rows(nXY)(2)
            wXe = Wdt_N1.Rows(nXY)(3)
            wYe = Wdt_N1.Rows(nXY)(4)
        Else

            ' A straight wall runs from (Wx, Wy) along X for direction 0 or along Y for direction
            ' 1.
            If houkou = 0 Then
                wXs = Wx
                wYs = Wy
                wXe = Wx + Wlen
                wYe = Wy
            ElseIf houkou = 1 Then
                wXs = Wx
                wYs = Wy
                wXe = Wx
                wYe = Wy + Wlen
            End If

        End If

        '上階'
        For fCnt As Integer = 0 To flSINFO_2.Length - 1
            'X1下端Y座標判定処理'
            If (wXs >= flSINFO_2(fCnt).lx) And (wXs <= flSINFO_2(fCnt).lxe) Then
                ' The start point must lie inside a single upper-floor rectangle, edges included.
                ' The flags are reset after each non-matching rectangle, so both are true only
                ' when the loop exits early.
                rowA = True
            End If
            If (wYs >= flSINFO_2(fCnt).ly) And (wYs <= flSINFO_2(fCnt).lye) Then
                rowB = True
            End If
            If (rowA = True) And (rowB = True) Then
                Exit For
            End If
            rowA = False : rowB = False
        Next

        For fCnt As Integer = 0 To flSINFO_2.Length - 1
            'X1上端Y座標判定処理'
            If (wXe >= flSINFO_2(fCnt).lx) And (wXe <= flSINFO_2(fCnt).lxe) Then
                ' The same test for the wall's end point, run independently of the start-point
                ' test.
                rowC = True
            End If
            If (wYe >= flSINFO_2(fCnt).ly) And (wYe <= flSINFO_2(fCnt).lye) Then
                rowD = True
            End If
            If (rowC = True) And (rowD = True) Then
                Exit For
            End If
            rowC = False : rowD = False
        Next

        ' Either end lying on the upper floor marks the wall as covered. With no upper-floor
        ' rectangles, neither test passes and "H" is returned.
        If ((rowA = True) And (rowB = True)) Or ((rowC = True) And (rowD = True)) Then
            Return "1F"                 '上階'
        Else
            Return "H"                  '下階'
        End If

    End Function

    ''' <summary>
    ''' 斜め壁用の座標名の取得処理
    ''' </summary>
    ''' <param name="nNo"></param>
    ''' <returns></returns>
    Public Function getNanameXY(ByVal dt As DataTable, ByVal nNo As Integer) As Integer

        ' Returns the index of the first row whose Nno matches. With no match, or after a logged
        ' error, the result is 0, the first row.
        Dim tmpXy As Integer
        Try
            For fCnt As Integer = 0 To dt.Rows.Count - 1

                If dt.Rows(fCnt)("Nno") = nNo Then
                    tmpXy = fCnt
                    Exit For
                End If
            Next
        Catch ex As Exception
            C_Trace.LogOut("ER", "斜め壁情報取得時にエラーが発生しました。詳細：" & ex.Message, True)
            Exit Function
        End Try
        Return tmpXy

    End Function

    ''' <summary>
    ''' A linear search over tInfo_KisoCode; a code not found returns 0, the same as the first
    ''' entry.
    ''' </summary>
    Private Function getKisoCode(ByVal strKiso As String) As Integer
        Dim fCnt As Integer
        Dim tmpFcode As Integer
        For fCnt = 0 To tInfo_KisoCode.Length - 1
            If tInfo_KisoCode(fCnt) = strKiso Then
                tmpFcode = fCnt
                Exit For
            End If
        Next
        Return tmpFcode
    End Function

    ''' <summary>
    ''' The same search over tInfo_YukaCode, with the same fallback to 0.
    ''' </summary>
    Private Function getYukaCode(ByVal strYuka As String) As Integer
        Dim fCnt As Integer
        Dim tmpFcode As Integer
        For fCnt = 0 To tInfo_YukaCode.Length - 1
            If tInfo_YukaCode(fCnt) = strYuka Then
                tmpFcode = fCnt
                Exit For
            End If
        Next
        Return tmpFcode
    End Function

End Module
