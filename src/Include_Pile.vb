''' <summary>
''' Holds the shared pile design data as module-level public arrays and nested Structure records. A
''' PileData row's KRow array holds Pile_Shgn_Data records, and each record bundles KuiSun, Hokyo,
''' KuiSeko, Doshitsu and KuiTob sub-records, a Fusyoku array and two Kui_Gairyk_Joken_Data sets.
''' Every sub-record sizes its own arrays to fixed bounds in Init(sw), and
''' Pile_Shgn_Data.Set_Pile_Array calls all of these in one pass. sw = 0 gives fresh zeroed arrays
''' and resets scalars, while any other sw keeps existing contents and only resizes. A record's
''' array fields start as Nothing, so Set_Pile_Array must run before they are indexed.
''' </summary>
Module Include_Pile

    ''' <summary>
    ''' Pile and CKui are declared without bounds, so they are Nothing until ReDim'd, and each
    ''' record inside a KRow needs Set_Pile_Array before its own arrays are used.
    ''' </summary>
    Public Pile() As PileData
    Public PKui() As Pile_Shgn_Data

    Public CKui() As PileData

    Public DmnNum As Integer

    ''' <summary>
    ''' These four arrays have upper bound 8, giving nine slots indexed 0 to 8; GKNm and K_Moji
    ''' below have two slots each.
    ''' </summary>
    Public KuH_Mj(8) As String
    Public Kui_Mj(8) As String
    Public KuHNum(8) As Integer
    Public kuiNum(8) As Integer
    Public GKNm(1) As Integer
    Public K_Moji(1) As String

    Public Pil_Tab As String
    Public Pil_Ret As Integer

    Public CpLst() As Integer
    Public Cmb_gmk As Integer

    ''' <summary>
    ''' An element created by a ReDim of Das has PNr = Nothing until its Init is called.
    ''' </summary>
    Public Das() As KPos_List

    Public HoHP() As KentoPos
    Public HoTP() As KentoPos

    Public zkHoHP() As KentoPos
    Public zkHoTP() As KentoPos

    ''' <summary>
    ''' Being a Structure, a PileData assigned to another variable copies only the KRow reference,
    ''' so both copies share one KRow array until one of them is ReDim'd.
    ''' </summary>
    Structure PileData

        Public KRow() As Pile_Shgn_Data

    End Structure


    Structure KPos_List

        Public Pos As Double
        Public Num As Integer
        Public PNr() As Integer

        ''' <summary>
        ''' Always replaces PNr with a fresh four-slot array (indices 0 to 3) of zeros, whatever it
        ''' held before; Pos and Num are left as they were.
        ''' </summary>
        Public Sub Init()

            ReDim PNr(3)

        End Sub

    End Structure

    Structure KentoPos
        Public Num As Integer
        Public Jufuku As Integer
    End Structure

    Structure Fusyoku

        Public Np As Integer
        Public StLv() As Double
        Public LvMj() As String
        Public LvHe() As Double
        Public LvSW() As Integer
        Public DVal() As Double
        Public Bosk() As Integer
        Public FkSr() As Double

        Public X() As Double
        Public Y() As Double

        ''' <summary>
        ''' With sw = 0 every array becomes a fresh nine-slot (0 to 8) zeroed array and Np is reset.
        ''' Any other sw keeps Np and the existing elements, extends short or Nothing arrays to
        ''' bound 8, and cuts longer ones back to 8.
        ''' </summary>
        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then

                Np = 0
                ReDim StLv(8)
                ReDim LvMj(8)
                ReDim LvHe(8)
                ReDim LvSW(8)
                ReDim DVal(8)
                ReDim Bosk(8)
                ReDim FkSr(8)
                ReDim X(8)
                ReDim Y(8)

            Else

                ReDim Preserve StLv(8)
                ReDim Preserve LvMj(8)
                ReDim Preserve LvHe(8)
                ReDim Preserve LvSW(8)
                ReDim Preserve DVal(8)
                ReDim Preserve Bosk(8)
                ReDim Preserve FkSr(8)
                ReDim Preserve X(8)
                ReDim Preserve Y(8)

            End If

        End Sub

    End Structure

    Structure KuiSun

        ' == クイ寸法 ==
        Public Kuisyu() As String
        Public kui() As Integer
        Public length As Double
        Public Atsusa() As Double
        Public Keisya As Double
        Public Kuikei As Double
        Public HenkaPos As Double
        Public Teigen As Double
        Public Toshcy As Double

        ' == 根固め情報 ==
        ' 1. 改造時
        Public m_dEss As Double   ' 根入れ長（堀上）
        Public W_Jiju As Double   ' 地中梁幅
        Public Ktlog As Integer    ' 工法(0=場所、1=既成)
        Public sw_JCl As Integer   ' Joint Clear有無(0=無し、1=有り)
        Public P_Jiju As Double   ' Pit径
        Public J_Jiju As Double   ' Joint径
        ' 2. 杭頭込み検討用
        Public Jtn_N As Integer   ' Joint個数
        Public JtnHyoko() As Double   ' Joint標高
        Public Jtn_Hnti() As Integer  ' Joint配置(0=現杭、1=新杭)

        ' 3. 再料
        Public m_dEjt As Double   ' Joint設置長
        Public Tgtsw As Integer    ' タイゴ(0=無し、1=有り)
        Public Tgt_N As Integer   ' タイゴ設置数
        Public Tgt_Hyok() As Double   ' タイゴ標高
        Public Tgt_Kuik() As Double   ' タイゴ杭径
        Public Tgt_Atsu() As Double    ' タイゴ厚さ
        Public Tgt_Kuis() As Integer   ' タイゴ杭種
        Public Tgt_Tegn() As Double   ' 鉄筋径

        ' == 埋め込み位置 ==
        Public KKS As kakushi_Data

        ''' <summary>
        ''' Unlike the other records, these arrays are sized by the caller's n rather than a fixed
        ''' bound; m_iH, m_in, m_dD and m_dt are never touched by Init.
        ''' </summary>
        Structure kakushi_Data

            Public m_iH As Integer
            Public m_in As Integer
            Public m_dD As Double
            Public m_dt As Double
            Public m_dHyoko() As Double
            Public Kui_s() As Integer
            Public m_dAs() As Double
            Public m_dIs() As Double
            Public m_dI2() As Double
            Public m_dTgn() As Double

            ''' <summary>
            ''' sw = 0 gives six fresh zeroed arrays of n + 1 slots, and other values keep contents
            ''' up to index n. The n = 10 passed by KuiSun.Init yields indices 0 to 10.
            ''' </summary>
            Public Sub Init(ByVal n As Integer, ByVal sw As Integer)

                If sw = 0 Then

                    ReDim Kui_s(n)
                    ReDim m_dHyoko(n)
                    ReDim m_dAs(n)
                    ReDim m_dIs(n)
                    ReDim m_dI2(n)
                    ReDim m_dTgn(n)

                Else

                    ReDim Preserve Kui_s(n)
                    ReDim Preserve m_dHyoko(n)
                    ReDim Preserve m_dAs(n)
                    ReDim Preserve m_dIs(n)
                    ReDim Preserve m_dI2(n)
                    ReDim Preserve m_dTgn(n)

                End If

            End Sub

        End Structure

        ''' <summary>
        ''' Teigen is set to 100 and KKS resized to bound 10 on every call, so even sw ≠ 0
        ''' overwrites an earlier Teigen value; the other scalars are reset only when sw = 0.
        ''' </summary>
        Public Sub Init(ByVal sw As Integer)

            Teigen = 100
            KKS.Init(10, sw)

            If sw = 0 Then

                ReDim Kuisyu(1)
                ReDim kui(1)
                ReDim Atsusa(1)

                length = 0.0#

                Keisya = 0.0#
                Kuikei = 0.0#

                HenkaPos = 0.0#
                Toshcy = 0.0#

                m_dEss = 0.0#
                W_Jiju = 0.0#
                Ktlog = 0
                sw_JCl = 0
                P_Jiju = 0.0#
                J_Jiju = 0.0#

                Jtn_N = 0
                m_dEjt = 0.0#
                Tgtsw = 0
                Tgt_N = 0

                ' The two Joint arrays hold 21 entries (0 to 20) and the five Tgt_ arrays 11
                ' entries (0 to 10).
                ReDim JtnHyoko(20)
                ReDim Jtn_Hnti(20)
                ReDim Tgt_Hyok(10)
                ReDim Tgt_Kuik(10)
                ReDim Tgt_Atsu(10)
                ReDim Tgt_Kuis(10)
                ReDim Tgt_Tegn(10)

            Else

                ' Preserve keeps current values, but any of these arrays that has grown past its
                ' bound is truncated here, losing its upper entries.
                ReDim Preserve Kuisyu(1)
                ReDim Preserve kui(1)
                ReDim Preserve Atsusa(1)
                ReDim Preserve JtnHyoko(20)
                ReDim Preserve Jtn_Hnti(20)
                ReDim Preserve Tgt_Hyok(10)
                ReDim Preserve Tgt_Kuik(10)
                ReDim Preserve Tgt_Atsu(10)
                ReDim Preserve Tgt_Kuis(10)
                ReDim Preserve Tgt_Tegn(10)

            End If

        End Sub

    End Structure

    Structure Hokyo

        Public sw_Hokyo As Integer
        ' 補強土数据コンストラクタ
        Public Hyoko() As Double   ' 補強土標高/杭頭標高
        Public Atsu_C As Double  ' 擁壁厚
        Public TK_Num As Integer ' 鉄筋種類それか壁数
        Public YkKb As Double    ' 鉄筋量/補強径
        Public Std_j As Double   ' 底板主筋径
        Public Std_h As Double   ' 底板配力筋径
        Public W_C As Double     ' コンクリート強度
        Public sw_TK As Integer    ' 補強鉄筋/採用鉄筋
        Public Tekkn As Integer    ' 補強鉄筋種類
        Public TKDan() As Integer    ' (1)段数/補強図単数/複数
        Public TKHon() As Integer   ' (1)本数/採用図（杭工指針）
        Public Tb_Up() As Double  ' 主鉄筋配置（表面）
        Public Tb_Dw() As Double  ' 主鉄筋配置（裏面）
        Public Slt_N() As Integer     ' 帯鉄筋本数 /スパイラル鉄筋最外部鉄筋間隔
        Public Slt_L() As Double   ' 帯鉄筋径  /スパイラル鉄筋最内部鉄筋間隔
        Public Slt_B() As Double   ' 帯鉄筋配置/  External spacing of spiral
        Public Atsu_S As Double   'すみ肉溶接サイズ
        '補強鉄筋構造詳細図自動作成
        Public Kzi As Integer
        Public Yst_nd As Double
        Public YstTgn As Double

        Public m_dEss As Double   ' 根入れ長（堀上）
        Public H_Jiju As Double   ' 地中梁幅
        Public sw_Kei_S As Integer
        Public KuiKei_S As Double

        ''' <summary>
        ''' sw = 0 zeroes every scalar and gives each array two slots (0 and 1). Other sw values
        ''' leave the scalars alone and only resize the arrays to bound 1, keeping their contents.
        ''' </summary>
        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then

                sw_Hokyo = 0
                Atsu_C = 0.0#
                Atsu_S = 0.0#

                m_dEss = 0.0#
                H_Jiju = 0.0#

                TK_Num = 0
                YkKb = 0.0#
                Std_j = 0.0#
                Std_h = 0.0#
                W_C = 0.0#
                sw_TK = 0
                Tekkn = 0
                Kzi = 0
                Yst_nd = 0.0#
                YstTgn = 0.0#
                sw_Kei_S = 0
                KuiKei_S = 0.0#

                ReDim Hyoko(1)
                ReDim TKDan(1)
                ReDim TKHon(1)
                ReDim Tb_Up(1)
                ReDim Tb_Dw(1)
                ReDim Slt_N(1)
                ReDim Slt_L(1)
                ReDim Slt_B(1)

            Else

                ReDim Preserve Hyoko(1)
                ReDim Preserve TKDan(1)
                ReDim Preserve TKHon(1)
                ReDim Preserve Tb_Up(1)
                ReDim Preserve Tb_Dw(1)
                ReDim Preserve Slt_N(1)
                ReDim Preserve Slt_L(1)
                ReDim Preserve Slt_B(1)

            End If

        End Sub

    End Structure

    Structure KuiSeko
        Public p() As Double
        Public q() As Double
        Public r() As Double

        ''' <summary>
        ''' p and r get three slots (0 to 2) and q gets five (0 to 4); sw chooses between fresh
        ''' zeroed arrays and preserved contents.
        ''' </summary>
        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then

                ReDim p(2)
                ReDim q(4)
                ReDim r(2)

            Else

                ReDim Preserve p(2)
                ReDim Preserve q(4)
                ReDim Preserve r(2)

            End If

        End Sub

    End Structure

    Structure Doshitsu

        Public Np As Integer
        Public Hyoko() As Double
        Public C0() As Double
        Public kz() As Double
        Public CKjun() As Double
        Public SijiSW() As Integer
        Public khCal() As Integer
        Public N0() As Double
        Public KH() As Double
        Public E0() As Double
        Public Syumen As Integer
        Public Gnm() As Double
        Public fai() As Double
        Public Dlt() As Double

        ''' <summary>
        ''' All twelve arrays share bound 20 (21 slots), so one index lines up across Hyoko, C0 and
        ''' the rest. Np is reset only when sw = 0, and Syumen is never touched.
        ''' </summary>
        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then

                Np = 0

                ReDim Hyoko(20)
                ReDim C0(20)
                ReDim kz(20)
                ReDim CKjun(20)
                ReDim SijiSW(20)
                ReDim khCal(20)
                ReDim KH(20)
                ReDim N0(20)
                ReDim Gnm(20)
                ReDim fai(20)
                ReDim Dlt(20)
                ReDim E0(20)

            Else

                ReDim Preserve Hyoko(20)
                ReDim Preserve C0(20)
                ReDim Preserve kz(20)
                ReDim Preserve CKjun(20)
                ReDim Preserve SijiSW(20)
                ReDim Preserve khCal(20)
                ReDim Preserve KH(20)
                ReDim Preserve N0(20)
                ReDim Preserve Gnm(20)
                ReDim Preserve fai(20)
                ReDim Preserve Dlt(20)
                ReDim Preserve E0(20)

            End If

        End Sub


    End Structure

    Structure KuiTob
        Public Ume_Len As Double   ' 杭先端〜底版下面距離
        Public OshiAtsu As Double   '杭のおしこみぬき量
        Public HikiAtsu As Double   '杭の引抜き量
        Public TekkinOshi As Double  '杭の押抜鉄筋量
        Public TekkinHiki As Double  '杭の引抜鉄筋量
        Public Tekkin_h As Double   '新設ボックスの拘束力
        Public Takasa_y As Double  ' 塗り高さ
        Public A_sendan As Double ' Aセンターからの距離
        Public Entan(,) As Double    ' 塗りつかむ範囲
        Public Rib As Integer     ' 板リブホゾ有り(=1)無し(=0)
        Public Rib_L As Double   ' リブホゾ長さ
        Public Rib_B As Double   ' リブホゾ幅
        Public Rib_t As Double   ' リブホゾ板厚
        Public Rib_N As Integer    ' リブ枚数

        ''' <summary>
        ''' sw = 0 zeroes the scalars and makes Entan a 2×2 array; otherwise only Entan is resized.
        ''' ReDim Preserve may change only the last dimension, so Entan must then be Nothing or
        ''' already have first bound 1, or a runtime error is raised.
        ''' </summary>
        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then

                Ume_Len = 0.0#
                OshiAtsu = 0.0#
                HikiAtsu = 0.0#
                TekkinOshi = 0.0#
                TekkinHiki = 0.0#
                Tekkin_h = 0.0#
                Takasa_y = 0.0#
                A_sendan = 0.0#
                Rib = 0
                Rib_L = 0.0#
                Rib_B = 0.0#
                Rib_t = 0.0#
                Rib_N = 0
                ReDim Entan(1, 1)

            Else

                ReDim Preserve Entan(1, 1)

            End If

        End Sub

    End Structure

    Structure Kui_Gairyk_Data

        Public np As Integer
        Public si() As Integer
        Public sj() As Integer
        Public xi() As Double
        Public xj() As Double
        Public qi() As Double
        Public qj() As Double

        ''' <summary>
        ''' The six arrays get bound 10 (11 slots). np is never set here, so a reused record keeps
        ''' its previous np under either sw.
        ''' </summary>
        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then

                ReDim xi(10)
                ReDim xj(10)
                ReDim qi(10)
                ReDim qj(10)
                ReDim si(10)
                ReDim sj(10)

            Else

                ReDim Preserve xi(10)
                ReDim Preserve xj(10)
                ReDim Preserve qi(10)
                ReDim Preserve qj(10)
                ReDim Preserve si(10)
                ReDim Preserve sj(10)

            End If

        End Sub

    End Structure

    Structure Pile_Shgn_Data

        Public Hnt As Integer ' 1:既設杭 2:増し杭

        Public X0 As Double
        Public Y0 As Double
        Public Z0 As Double

        ' == クイ寸法 ==
        Public Kui As KuiSun

        Public Hky As Hokyo
        Public Seko As KuiSeko
        Public Fsk() As Fusyoku     ' 普通コンクリートor現場打ちの2種類
        Public Doso As Doshitsu
        Public Tob As KuiTob

        ' == 外力用 ==
        Public GHH As Kui_Gairyk_Joken_Data
        Public GHT As Kui_Gairyk_Joken_Data


        ''' <summary>
        ''' Fsk is resized to two entries before Fsk(0) and Fsk(1) are initialised, and Preserve
        ''' keeps their contents when sw ≠ 0. Call this directly on an array element, e.g.
        ''' Pile(i).KRow(j).Set_Pile_Array(0). Calling it on a copy held in a local variable leaves
        ''' the stored element unchanged, because Structure values are copied on assignment.
        ''' </summary>
        Public Sub Set_Pile_Array(ByVal sw As Integer)

            ReDim Preserve Fsk(1)

            Fsk(0).Init(sw)
            Fsk(1).Init(sw)
            Kui.Init(sw)
            Hky.Init(sw)
            Tob.Init(sw)
            Seko.Init(sw)
            Doso.Init(sw)

            Dim i As Integer

            ' GHH.GK and GHT.GK each get 11 entries (0 to 10), and the loop covers the same range,
            ' so every entry's arrays are sized.
            ReDim Preserve GHH.GK(10)
            ReDim Preserve GHT.GK(10)

            For i = 0 To 10

                GHH.GK(i).Init(sw)
                GHT.GK(i).Init(sw)

            Next

        End Sub

    End Structure

    Structure Kui_Gairyk_Joken_Data
        Public GK() As Kui_Gairyk_Data
    End Structure

End Module
