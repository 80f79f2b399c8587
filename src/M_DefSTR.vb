''' <summary>
''' 共通構造体定義。各メンバーの型はデータファイルの読込(getInfoGen_Data 他)と計算に合わせる。
''' </summary>
Module M_DefSTR
    ''' <summary>
    ''' 建物概要
    ''' </summary>
    Structure T_INFO
        Dim Code As String
        Dim Name As String              '物件名
        Dim Place As String             '所在地
        Dim Place2 As String            '所在地（ふりがな）
        Dim tYear As String             '建築年
        Dim Wareki As String            '和暦
        Dim Tiku As String              '築年数
        Dim tMonth As String            '建築月
        ''' <summary>
        ''' Setting this to 0 makes setKabe_Data and setHashira_Data return False right after the
        ''' first-floor blocks, before the second-floor ranges are cleared, so rows 211 to 413 keep
        ''' whatever the sheet already held; any other value lets both go on to the second floor.
        ''' </summary>
        Dim FlCnt As Integer            '階数 0:平屋 1:2階建て
        Dim strFlCnt As String
        Dim Siyou As Integer            '仕様
        Dim strSiyou As String
        Dim TiikiZ As Decimal           '地域係数
        Dim Jiban As Integer            '地盤
        Dim Keijou1 As Integer          '形状比
        Dim Keijou2 As Integer
        Dim Keijou3 As Integer
        Dim SnowH As Decimal            '多雪区域
        Dim SnowVal As Decimal          '積雪深
        Dim KonStc As Integer           '構造種別
        Dim Kiso As Integer             '基礎
        Dim strKiso As String
        Dim Yuka As Integer             '床
        Dim strYuka As String
        Dim Sindan As Integer           '診断 1:在来 2:伝統 3:枠組壁
        Dim Keisan As Integer           '計算 1:4分割法 2:偏心率
        Dim Yane As Integer             '屋根
        Dim Zoukai As Integer           '増改築
        Dim ZoukaiYear As String        '増改築年
        Dim FlJudge As Boolean
        Dim Bairitu As Integer          '図面倍率
        Dim NeedTHouhou As Integer      '必要耐力 1:略算法 2:精算法
        Dim FlSonota As Boolean
        Dim SonotaT As Integer
        Dim FlMukX1 As Boolean
        Dim FlMukY1 As Boolean
        Dim FlMukX2 As Boolean
        Dim FlMukY2 As Boolean
        Dim AwX1 As Single
        Dim AwY1 As Single
        Dim AwX2 As Single
        Dim AwY2 As Single
    End Structure

    ''' <summary>
    ''' 必要耐力
    ''' </summary>
    Structure NEED_T
        Dim S1 As Decimal
        Dim S2 As Decimal
        ''' <summary>
        ''' setMenseki_Data writes S1_ex through CStr to row 30, column 8, just under the
        ''' first-floor rectangles, and S2_ex to row 73, column 8, under the second-floor ones; S1
        ''' and S2 are not written there.
        ''' </summary>
        Dim S1_ex As Decimal
        Dim S2_ex As Decimal
        Dim FukiS As Decimal
        Dim Qrm01 As Decimal
        Dim Qrm02 As Decimal
        Dim Res1 As Decimal
        Dim Res2 As Decimal
        Dim A1_ka As Decimal
        Dim A1_kb As Decimal
        Dim A1_ha As Decimal
        Dim A1_hb As Decimal
        Dim A2_ka As Decimal
        Dim A2_kb As Decimal
        Dim A2_ha As Decimal
        Dim A2_hb As Decimal
        Dim Res1_ka As Decimal
        Dim Res1_kb As Decimal
        Dim Res1_ha As Decimal
        Dim Res1_hb As Decimal
        Dim Res2_ka As Decimal
        Dim Res2_kb As Decimal
        Dim Res2_ha As Decimal
        Dim Res2_hb As Decimal
    End Structure

    ''' <summary>
    ''' 外周の範囲（４分割法用）
    ''' </summary>
    Structure Houraku
        Dim xs As Decimal
        Dim xe As Decimal
        Dim ys As Decimal
        Dim ye As Decimal
        Dim lxk As Decimal
        Dim lyk As Decimal
        Dim lxh As Decimal
        Dim lyh As Decimal
    End Structure

    ''' <summary>
    ''' 床面積（矩形）
    ''' </summary>
    Structure FLOOR_S
        ''' <summary>
        ''' A zero la marks the end of the used entries, because the output loops stop at the first
        ''' element whose la is 0; a rectangle that is really in use therefore needs a nonzero la,
        ''' and nothing after a zero entry is written even if it holds data.
        ''' </summary>
        Dim la As Decimal
        Dim lb As Decimal
        ''' <summary>
        ''' On the sheet, la, lb, lx, ly, lxe and lye fill six columns from column 7 in declaration
        ''' order, so for example lx of the third element of the first floor lands in row 7, column
        ''' 9.
        ''' </summary>
        Dim lx As Decimal
        Dim ly As Decimal
        Dim lxe As Decimal
        Dim lye As Decimal
        ''' <summary>
        ''' Unlike the Decimal members, bal goes to setDatatoCell without CStr and goes only into
        ''' column 13 of the first-floor rows; the second-floor loop writes just the six Decimal
        ''' members.
        ''' </summary>
        Dim bal As String
    End Structure

    ''' <summary>
    ''' 床面積（三角形）
    ''' </summary>
    Structure FLOOR_TR
        ''' <summary>
        ''' The nine members go to sheet columns 45 to 53 in declaration order: the three corner
        ''' points take columns 45 to 50, and la, lb and lc take columns 51 to 53.
        ''' </summary>
        Dim x1 As Decimal
        Dim y1 As Decimal
        Dim x2 As Decimal
        Dim y2 As Decimal
        Dim x3 As Decimal
        Dim y3 As Decimal
        ''' <summary>
        ''' As in FLOOR_S, a zero la ends the triangle list, so a triangle in use needs a nonzero la
        ''' even though the loops write the corner coordinates first.
        ''' </summary>
        Dim la As Decimal
        Dim lb As Decimal
        Dim lc As Decimal
    End Structure

    ''' <summary>
    ''' 診断者登録
    ''' </summary>
    Structure ENTRY_LIST
        Dim entryNo As String
        Dim entryName As String
        Dim entryName2 As String
    End Structure

    ''' <summary>
    ''' 地盤・地形・基礎
    ''' </summary>
    Structure JIBAN_INFO
        Dim jibanName As String
        Dim jibanTxt As String
        Dim tikeiName As String
        Dim tikeiTxt As String
        Dim kisoName As String
        Dim kisoTxt As String
    End Structure

    ''' <summary>
    ''' 診断者・報告情報
    ''' </summary>
    Structure SINDAN_INFO
        Dim sindanDate As Date
        Dim houkokuDate As Date
        Dim sindanNo As String
        Dim sindanName As String
        Dim sindanCampany As String
        Dim sindanYuubin As String
        Dim sindanAddress As String
        Dim sindanTel As String
        Dim sindanSonota As String
        Dim genchouName As String
        Dim genchouNo As String
        Dim kenshuName As String
        Dim kenshuNo As String
        Dim hokyoPlan As String
        Dim chouName As String
        Dim nyuName As String
        Dim kenName As String
        Dim soudanNo1 As String
        Dim soudanNo2 As String
        Dim soudanNo3 As String
    End Structure

    ''' <summary>
    ''' 各部
    ''' </summary>
    Structure KAKUBU_INFO
        Dim Code As String
    End Structure
End Module
