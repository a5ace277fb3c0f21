''' <summary>
''' The design case being edited (Blgdata), its snapshot for change marking (Chk_Blg) and the
''' globals shared by the forms and drawing modules.
''' </summary>
Partial Module Include

    ' == 設計データ ==
    ' Blgdata is the data being edited. Chk_Blg is the copy the ChkTabData_* functions compare
    ' against; the Copy_* routines of Include_Copy bring it level again part by part.
    Public Blgdata As Blg_Data
    Public Chk_Blg As Blg_Data

    ' ホロー桁の作業用（断面諸元の表示、frmHoroList）
    Public Horo_C As Horo_Data

    ' 杭補強の計算結果 / 計算結果の有無（方向 0〜3）
    Public HKhn(3) As HKhn_Data
    Public kek(3) As kek_Data

    ' 設計震度（frmShindo を開いた時点の控え）
    Public cSpc As Spc_Data

    ' 移動荷重（frmTKList で編集中の一組）
    Public TK As TK_Kaju_Data
    Public TK_Index As Integer
    Public TK_Joken As Integer
    Public TK_nsw As Integer

    ' == パス・ファイル ==
    Public PIR_PATH As String = ""
    Public PIR_BPATH As String = ""
    Public PIR_FPath As String = ""
    Public PIR_TKDT As String = ""
    Public PIR_BTitle As String = ""

    ' == メッセージ・文字列 ==
    Public Msg As String = ""
    Public Title As String = ""
    Public Moji As String = ""
    Public Longes As Integer

    ' == エラー表示（frmError） ==
    Public ErrIndex As Integer
    Public ErNumber As Integer
    Public ErMsgMoji As String = ""
    Public ErMsgTitl As String = ""

    ' == 杭配置 ==
    Public Kui_P(1) As Integer
    Public T_Pos(1) As Double
    Public Y_Pos(1) As Double
    Public T_RealP As Integer
    Public Y_RealP As Integer
    Public UKEPOS As Boolean
    Public Uk_Pos As Integer
    Public sw_KntPos As Boolean

    ' == ブロック寸法（前回値 cLength / cWidth） ==
    Public length As Double
    Public BWidth As Double
    Public cLength As Double
    Public cWidth As Double
    Public W_Wide As Double

    ' == 画面の選択状態 ==
    Public SelPtnB As Integer = -1
    Public Tab_Sel_Index(8) As Integer
    Public GNum(4) As Integer
    Public Cmb_KB(1) As Integer
    Public S_R_Index As Integer
    Public S_K_Index As Integer
    Public MD_TXT_SEL_FLG As Boolean
    Public FLG_DrawHoroLngth As Integer
    Public File_Moshiki_Flg As Boolean
    Public frmBKDsp_Flg As Boolean
    Public frmMSK_Flg As Boolean

    ' == ホロー桁の登録数 ==
    ' HoroNumber standard girders come first in Blgdata.Jobuko.PC.Horo(), then HoroCstmNm user
    ' girders. ChkHoroNumber is the total when Chk_Blg was last brought level.
    Public HoroNumber As Integer
    Public HoroCstmNm As Integer
    Public FHN As Integer
    Public ChkHoroNumber As Integer

    ' == 保存・変更フラグ ==
    Public SAVEDATA As Boolean
    Public SAVEDATA_Hro As Boolean
    Public SAVEDATA_Pil As Boolean
    Public SAVE_DTG(3) As Boolean
    Public SAVE_DTG_Pil(1) As Boolean

    ' == SW_PIR_SI のスイッチ ==
    Public KUIANYFLG As Integer
    Public KUITGTFLG As Integer
    Public KUI_S_FLG As Integer
    Public EKNCALFLG As Integer

    ''' <summary>
    ''' Whole design case. Init sizes every array; the catalogue tables that the start-up readers
    ''' fill (Kt_Kui / Kt_Num and the girder table Jobuko.PC.Horo()) are kept once they exist.
    ''' </summary>
    Structure Blg_Data

        Public Kihon As Kihon_Data
        Public KuiSun As KuiSun_Joken
        Public Cal As Cal_Data
        Public Gnk As Gnk_Data
        Public GPw As GPw_Data
        Public Jobuko As Jobuko_Data
        Public Spc() As Spc_Data        ' 設計震度（0〜3）

        Public G_Name As String          ' 件名
        Public HNum As Integer           ' 桁の数（Horo は 1〜HNum）
        Public Horo() As Horo_Kt_Data
        Public HoroNum As Integer        ' 選択中のホロー桁（Jobuko.PC.Horo の添字）
        Public Num() As Integer          ' 受梁位置ごとの数

        Public BK() As BK_Data           ' 部分係数
        Public KK() As KK_Data
        Public MK() As MK_Data
        Public BK_Nm() As String
        Public Kj_Nm(,) As String
        Public Saika() As Integer

        ' 鋼管杭カタログ（Kt_Num は最後の添字）
        Public Kt_Kui() As Kt_Kui_Data
        Public Kt_Num As Integer

        ' 毎に設定（コピー）のスイッチと対象
        Public sw_cpy_Kui() As Integer
        Public sw_cpy_Fsk() As Integer
        Public sw_cpy_Dos() As Integer
        Public sw_cpy_Gyk() As Integer
        Public sw_cpy_Cal() As Integer
        Public Nm_cpy_Kui() As Integer
        Public Nm_cpy_Fsk() As Integer
        Public Nm_cpy_Dos() As Integer
        Public Nm_cpy_Gyk() As Integer
        Public Nm_cpy_Cal() As Integer
        Public sw_Kj As Integer

        ''' <summary>
        ''' Clears the case and sizes every array. Kt_Kui and the girder table
        ''' Jobuko.PC.Horo() are only created when they do not exist yet, so calling Init again
        ''' after the start-up readers (Set_Control does) keeps what they read.
        ''' </summary>
        Public Sub Init()

            Dim i As Integer

            Kihon.Init(0)
            KuiSun.Init(0)
            Cal.Init(0)
            Gnk.Init(0)
            GPw.Init(0)
            Jobuko.Init(0)

            ReDim Spc(3)
            For i = 0 To 3
                Spc(i).Init()
            Next

            G_Name = ""
            HNum = 0
            HoroNum = 0
            ReDim Horo(50)
            For i = 0 To 50
                Horo(i).Init(0)
            Next
            ReDim Num(1)

            ReDim BK(2)
            ReDim KK(2)
            For i = 0 To 2
                BK(i).Init(0)
                KK(i).Init(0)
            Next
            ReDim MK(1)
            For i = 0 To 1
                MK(i).Init(0)
            Next
            ReDim BK_Nm(2)
            For i = 0 To 2
                BK_Nm(i) = ""
            Next
            ReDim Kj_Nm(3, 6)
            Dim j As Integer
            For i = 0 To 3
                For j = 0 To 6
                    Kj_Nm(i, j) = ""
                Next
            Next
            ReDim Saika(3)

            ' The catalogue is read once at start-up and belongs to the program, not to the case.
            If Kt_Kui Is Nothing Then
                ReDim Kt_Kui(0)
                Kt_Kui(0).Init(0)
                Kt_Num = 0
            End If

            ReDim sw_cpy_Kui(1)
            ReDim sw_cpy_Fsk(3)
            ReDim sw_cpy_Dos(1)
            ReDim sw_cpy_Gyk(3)
            ReDim sw_cpy_Cal(1)
            ReDim Nm_cpy_Kui(1)
            ReDim Nm_cpy_Fsk(3)
            ReDim Nm_cpy_Dos(1)
            ReDim Nm_cpy_Gyk(3)
            ReDim Nm_cpy_Cal(1)
            sw_Kj = 0

        End Sub

    End Structure

#Region "基本条件"

    Structure Kihon_Data

        ' == ブロック ==
        Public B_Length As Double
        Public B_Width As Double
        Public KuiCount() As Integer     ' (0)=法線直角方向 (1)=法線平行方向 の杭数
        Public T_Kui() As Double         ' 杭位置（1〜KuiCount(0)+1）
        Public Y_Kui() As Double         ' 杭位置（1〜KuiCount(1)+1）
        Public UkehariPos As Integer
        Public KobaiPos() As Double

        ' == 水深・標高 ==
        Public Jobu_Up As Double
        Public Jobu_Dw As Double
        Public F_Suishin As Double
        Public B_Suishin As Double
        Public S_Choi As Double

        ' == 設計条件 ==
        Public S_Sekkei As Integer
        Public S_Syurui As Integer
        Public S_Keijo As Integer
        Public S_Calcu As Integer
        Public sw_BKS As Integer
        Public sw_Cal() As Integer       ' 方向 0〜3 を計算するか
        Public sw_gHk() As Integer
        Public gKt_Hk() As Integer
        Public Pattern(,) As Integer     ' (方向 0〜3, 荷重 0〜6)
        Public HoH() As Integer
        Public HoT() As Integer
        Public HoH_Moji() As String
        Public HoT_Moji() As String

        ' == 材料 ==
        Public Fck As Double
        Public Fck_Chk As Double
        Public Eck As Double
        Public Fyk As Double
        Public Fuk As Double
        Public Std_Fuk As Double
        Public Sgs As Double

        ' == 土留め壁・床版 ==
        Public W_Width As Double
        Public W_Atsu As Double
        Public W_Jiju As Double
        Public WEpron As Double
        Public WHAtsu As Double
        Public WHJiju As Double
        Public W_Cnd As Integer
        Public W_Stg As Integer
        Public W_WKj As Integer
        Public W_JA() As Integer

        ' == 土質 ==
        Public alf() As Double
        Public Bunbo As Double

        ''' <summary>
        ''' sw = 0 clears everything. Another sw keeps the values; T_Kui / Y_Kui are fitted to
        ''' KuiCount + 1.
        ''' </summary>
        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then

                B_Length = 0.0# : B_Width = 0.0#
                UkehariPos = 0
                Jobu_Up = 0.0# : Jobu_Dw = 0.0#
                F_Suishin = 0.0# : B_Suishin = 0.0# : S_Choi = 0.0#
                S_Sekkei = 0 : S_Syurui = 0 : S_Keijo = 0 : S_Calcu = 0
                sw_BKS = 0
                Fck = 0.0# : Fck_Chk = 0.0# : Eck = 0.0# : Fyk = 0.0# : Fuk = 0.0#
                Std_Fuk = 0.0# : Sgs = 0.0#
                W_Width = 0.0# : W_Atsu = 0.0# : W_Jiju = 0.0#
                WEpron = 0.0# : WHAtsu = 0.0# : WHJiju = 0.0#
                W_Cnd = 0 : W_Stg = 0 : W_WKj = 0
                Bunbo = 0.0#

                ReDim KuiCount(1)
                ReDim T_Kui(1)
                ReDim Y_Kui(1)
                ReDim KobaiPos(1)
                ReDim sw_Cal(3)
                ReDim sw_gHk(3)
                ReDim gKt_Hk(3)
                ReDim Pattern(3, 6)
                ReDim HoH(1)
                ReDim HoT(1)
                ReDim HoH_Moji(1)
                ReDim HoT_Moji(1)
                HoH_Moji(0) = "" : HoH_Moji(1) = ""
                HoT_Moji(0) = "" : HoT_Moji(1) = ""
                ReDim W_JA(1)
                ReDim alf(1)

            Else

                ReDim Preserve KuiCount(1)
                ReDim Preserve T_Kui(KuiCount(0) + 1)
                ReDim Preserve Y_Kui(KuiCount(1) + 1)
                ReDim Preserve KobaiPos(1)
                ReDim Preserve sw_Cal(3)
                ReDim Preserve sw_gHk(3)
                ReDim Preserve gKt_Hk(3)
                ReDim Preserve Pattern(3, 6)
                ReDim Preserve HoH(1)
                ReDim Preserve HoT(1)
                ReDim Preserve HoH_Moji(1)
                ReDim Preserve HoT_Moji(1)
                ReDim Preserve W_JA(1)
                ReDim Preserve alf(1)

            End If

        End Sub

    End Structure

    ''' <summary>
    ''' 杭全体の条件（施工・埋込み・腐食・計算スイッチ）. Not the per-pile structure KuiSun of
    ''' Include_Pile.
    ''' </summary>
    Structure KuiSun_Joken

        Public KuiTob As Integer         ' 杭頭部（0=なし 1=あり）
        Public KuiUme As Integer
        Public KuiHky As Integer         ' 杭の補強
        Public KuiAny As Integer
        Public KuiBne As Integer
        Public KuiCut As Integer
        Public KuiTbp As Integer
        Public KuiTop As Integer
        Public Ork_st As Integer
        Public Dmn_kt As Integer
        Public Dmn_pt As Integer
        Public JijuSW As Integer
        Public Zakutu As Integer
        Public sw_FLM_BZ() As Integer
        Public sw_FSK_BZ As Integer
        Public sw_KEI_BZ As Integer
        Public sw_KvAc As Integer
        Public sw_Neire As Integer
        Public sw_Ume As Integer
        Public sw_VFP As Integer
        Public sw_VKK As Integer
        Public X_Neire() As Double

        ' 腐食（0=現状 1=耐用期間）
        Public Taiyo_Nensu() As Double
        Public Denki_Nensu() As Double
        Public Denki_Ritsu() As Double

        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then

                KuiTob = 0 : KuiUme = 0 : KuiHky = 0 : KuiAny = 0
                KuiBne = 0 : KuiCut = 0 : KuiTbp = 0 : KuiTop = 0
                Ork_st = 0 : Dmn_kt = 0 : Dmn_pt = 0 : JijuSW = 0 : Zakutu = 0
                sw_FSK_BZ = 0 : sw_KEI_BZ = 0 : sw_KvAc = 0 : sw_Neire = 0
                sw_Ume = 0 : sw_VFP = 0 : sw_VKK = 0

                ReDim sw_FLM_BZ(1)
                ReDim X_Neire(1)
                ReDim Taiyo_Nensu(1)
                ReDim Denki_Nensu(1)
                ReDim Denki_Ritsu(1)

            Else

                ReDim Preserve sw_FLM_BZ(1)
                ReDim Preserve X_Neire(1)
                ReDim Preserve Taiyo_Nensu(1)
                ReDim Preserve Denki_Nensu(1)
                ReDim Preserve Denki_Ritsu(1)

            End If

        End Sub

    End Structure

    ''' <summary>
    ''' 鋼管杭カタログの一径. Atsu holds Ns thicknesses.
    ''' </summary>
    Structure Kt_Kui_Data

        Public Kuikei As Double
        Public Ns As Integer
        Public Atsu() As Double

        ''' <summary>
        ''' Atsu gets 20 entries, 0 to 19, or more when Ns is larger.
        ''' </summary>
        Public Sub Init(ByVal sw As Integer)

            Dim n As Integer = Math.Max(19, Ns - 1)

            If sw = 0 Then
                Kuikei = 0.0#
                Ns = 0
                ReDim Atsu(19)
            Else
                ReDim Preserve Atsu(n)
            End If

        End Sub

    End Structure

#End Region

#Region "部分係数"

    Structure Gn_Data

        Public Gko() As Double
        Public GKh() As Double
        Public GPk() As Double
        Public Gqk() As Double
        Public Gak() As Double
        Public Gc0() As Double
        Public Gn0() As Double
        Public Gh1() As Double
        Public Ga1() As Double
        Public Ga3() As Double

        ''' <summary>
        ''' Every factor holds three entries, 0 to 2.
        ''' </summary>
        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then
                ReDim Gko(2) : ReDim GKh(2) : ReDim GPk(2) : ReDim Gqk(2) : ReDim Gak(2)
                ReDim Gc0(2) : ReDim Gn0(2) : ReDim Gh1(2) : ReDim Ga1(2) : ReDim Ga3(2)
            Else
                ReDim Preserve Gko(2) : ReDim Preserve GKh(2) : ReDim Preserve GPk(2)
                ReDim Preserve Gqk(2) : ReDim Preserve Gak(2) : ReDim Preserve Gc0(2)
                ReDim Preserve Gn0(2) : ReDim Preserve Gh1(2) : ReDim Preserve Ga1(2)
                ReDim Preserve Ga3(2)
            End If

        End Sub

    End Structure

    Structure BK_Data

        Public Gn() As Gn_Data

        Public Sub Init(ByVal sw As Integer)

            ReDim Preserve Gn(1)
            Gn(0).Init(sw)
            Gn(1).Init(sw)

        End Sub

    End Structure

    Structure KK_Data

        Public GKh() As Double
        Public GPk() As Double
        Public Gqk() As Double

        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then
                ReDim GKh(2) : ReDim GPk(2) : ReDim Gqk(2)
            Else
                ReDim Preserve GKh(2) : ReDim Preserve GPk(2) : ReDim Preserve Gqk(2)
            End If

        End Sub

    End Structure

    Structure MK_Data

        Public Gsc() As Double

        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then
                ReDim Gsc(2)
            Else
                ReDim Preserve Gsc(2)
            End If

        End Sub

    End Structure

    ''' <summary>
    ''' 限界状態の係数.
    ''' </summary>
    Structure Gnk_Data

        Public EpF As Double
        Public Wlim As Double
        Public GnmA_Std As Double
        Public GnmB_Std As Double
        Public GnmM_Std As Double
        Public GanmaB(,) As Double       ' (0〜1, 0〜2)
        Public GanmaF(,) As Double       ' (0〜8, 0〜2)
        Public GanmaM(,) As Double       ' (0〜1, 0〜1)
        Public GanmaI() As Double        ' 0〜4
        Public GnmaBK() As Double        ' 0〜3

        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then
                EpF = 0.0# : Wlim = 0.0#
                GnmA_Std = 0.0# : GnmB_Std = 0.0# : GnmM_Std = 0.0#
                ReDim GanmaB(1, 2)
                ReDim GanmaF(8, 2)
                ReDim GanmaM(1, 1)
                ReDim GanmaI(4)
                ReDim GnmaBK(3)
            Else
                ReDim Preserve GanmaB(1, 2)
                ReDim Preserve GanmaF(8, 2)
                ReDim Preserve GanmaM(1, 1)
                ReDim Preserve GanmaI(4)
                ReDim Preserve GnmaBK(3)
            End If

        End Sub

    End Structure

#End Region

#Region "計算条件"

    Structure Cal_Data

        Public SekoHoHo As Integer
        Public NakaHoHo As Integer
        Public Naka_Cal As Integer
        Public Keta As Integer
        Public Syumen As Integer
        Public SijiHan() As Integer
        Public sw_As As Integer
        Public sw_CalBane As Integer
        Public sw_Cskd As Integer
        Public jg_Cskd As Double
        Public sw_GmKT As Integer
        Public jg_GmKT As Double
        Public sw_JKsw As Integer
        Public sw_Jsn_gk As Integer
        Public sw_Nd_Pil As Integer
        Public sw_UKokn As Integer
        Public sw_Zs As Integer

        ' 方向 0〜3 ごと
        Public sw_KuiNum() As Integer
        Public SW_NK() As Integer
        Public swKuiT() As Integer
        Public swWrms() As Integer
        Public sw_Jsn() As Integer
        Public Jsn2007() As Double
        Public JsnGyko() As Double
        Public Jsn_H11(,) As Double      ' (0〜3, 0〜2)

        ' 計算に用いる杭本数（frmKuiNum: 0=直角 1=平行, 20 行）
        Public KNHT As Integer
        Public KNHH As Integer
        Public KSHT(,) As Double
        Public KSHH(,) As Double

        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then
                SekoHoHo = 0 : NakaHoHo = 0 : Naka_Cal = 0 : Keta = 0 : Syumen = 0
                sw_As = 0 : sw_CalBane = 0 : sw_Cskd = 0 : jg_Cskd = 0.0#
                sw_GmKT = 0 : jg_GmKT = 0.0# : sw_JKsw = 0 : sw_Jsn_gk = 0
                sw_Nd_Pil = 0 : sw_UKokn = 0 : sw_Zs = 0
                KNHT = 0 : KNHH = 0
                ReDim SijiHan(1)
                ReDim sw_KuiNum(3)
                ReDim SW_NK(3)
                ReDim swKuiT(3)
                ReDim swWrms(3)
                ReDim sw_Jsn(3)
                ReDim Jsn2007(3)
                ReDim JsnGyko(3)
                ReDim Jsn_H11(3, 2)
                ReDim KSHT(1, 19)
                ReDim KSHH(1, 19)
            Else
                ReDim Preserve SijiHan(1)
                ReDim Preserve sw_KuiNum(3)
                ReDim Preserve SW_NK(3)
                ReDim Preserve swKuiT(3)
                ReDim Preserve swWrms(3)
                ReDim Preserve sw_Jsn(3)
                ReDim Preserve Jsn2007(3)
                ReDim Preserve JsnGyko(3)
                ReDim Preserve Jsn_H11(3, 2)
                ReDim Preserve KSHT(1, 19)
                ReDim Preserve KSHH(1, 19)
            End If

        End Sub

    End Structure

    ''' <summary>
    ''' 設計震度の算定データ（frmShindo）. jPtn and the md* tables hold 24 entries (4 groups of 6
    ''' patterns); Tim / Gal hold the spectrum points like Draw_SGraph.gzh.
    ''' </summary>
    Structure Spc_Data

        Public Gensui As Double
        Public Time_I As Double
        Public K_Chymn As Integer
        Public J_Chymn As Integer
        Public sw_Khx2 As Integer
        Public Cal_Sp As Integer
        Public Cal_Fp As Integer
        Public Cmb_Fpc As Integer
        Public GalData As Double
        Public SndData As Double

        Public np As Integer
        Public Tim() As Double
        Public Gal() As Double

        Public jPtn() As Integer
        Public DrtH() As Double
        Public jsnH() As Double
        Public mdKr() As Double
        Public mdWr() As Double
        Public mdTs() As Double
        Public mdGl() As Double
        Public mdkh() As Double

        Public Sub Init()

            Gensui = 0.0# : Time_I = 0.0#
            K_Chymn = 0 : J_Chymn = 0 : sw_Khx2 = 0
            Cal_Sp = 0 : Cal_Fp = 0 : Cmb_Fpc = 0
            GalData = 0.0# : SndData = 0.0#
            np = 0
            ReDim Tim(Draw_SGraph.PLMAX2)
            ReDim Gal(Draw_SGraph.PLMAX2)
            ReDim jPtn(23)
            ReDim DrtH(23)
            ReDim jsnH(23)
            ReDim mdKr(23)
            ReDim mdWr(23)
            ReDim mdTs(23)
            ReDim mdGl(23)
            ReDim mdkh(23)

        End Sub

        ''' <summary>
        ''' Makes this an independent copy of src (arrays are cloned).
        ''' </summary>
        Public Sub Copy(ByVal src As Spc_Data)

            Gensui = src.Gensui
            Time_I = src.Time_I
            K_Chymn = src.K_Chymn
            J_Chymn = src.J_Chymn
            sw_Khx2 = src.sw_Khx2
            Cal_Sp = src.Cal_Sp
            Cal_Fp = src.Cal_Fp
            Cmb_Fpc = src.Cmb_Fpc
            GalData = src.GalData
            SndData = src.SndData
            np = src.np
            Tim = Include_Copy.Cln(src.Tim)
            Gal = Include_Copy.Cln(src.Gal)
            jPtn = Include_Copy.Cln(src.jPtn)
            DrtH = Include_Copy.Cln(src.DrtH)
            jsnH = Include_Copy.Cln(src.jsnH)
            mdKr = Include_Copy.Cln(src.mdKr)
            mdWr = Include_Copy.Cln(src.mdWr)
            mdTs = Include_Copy.Cln(src.mdTs)
            mdGl = Include_Copy.Cln(src.mdGl)
            mdkh = Include_Copy.Cln(src.mdkh)

        End Sub

    End Structure

#End Region

#Region "他外力"

    ''' <summary>
    ''' 移動荷重（クレーン等）一組. Ns stations in DDx (間隔), Dpv (鉛直) and Dph (水平).
    ''' </summary>
    Structure TK_Kaju_Data

        Public Ns As Integer
        Public DDx() As Double
        Public Dpv() As Double
        Public Dph() As Double
        Public TK_leng As Double
        Public Sk_Ds As Double
        Public R_Wrms As Double
        Public sw_TK_Ptn As Integer
        Public sw_EK_Ptn As Integer
        Public sw_EK_Cal As Integer

        ''' <summary>
        ''' Clears the set; n is the upper bound of the station arrays (n + 1 entries).
        ''' </summary>
        Public Sub Init(ByVal n As Integer)

            Ns = 0
            TK_leng = 0.0#
            Sk_Ds = 0.0#
            R_Wrms = 0.0#
            sw_TK_Ptn = 0
            sw_EK_Ptn = 0
            sw_EK_Cal = 0
            ReDim DDx(n)
            ReDim Dpv(n)
            ReDim Dph(n)

        End Sub

        ''' <summary>
        ''' Makes this an independent copy of src (arrays are cloned).
        ''' </summary>
        Public Sub Copy(ByVal src As TK_Kaju_Data)

            Ns = src.Ns
            TK_leng = src.TK_leng
            Sk_Ds = src.Sk_Ds
            R_Wrms = src.R_Wrms
            sw_TK_Ptn = src.sw_TK_Ptn
            sw_EK_Ptn = src.sw_EK_Ptn
            sw_EK_Cal = src.sw_EK_Cal
            DDx = Include_Copy.Cln(src.DDx)
            Dpv = Include_Copy.Cln(src.Dpv)
            Dph = Include_Copy.Cln(src.Dph)

        End Sub

    End Structure

    ''' <summary>
    ''' 上載荷重の一荷重条件: GPNum points (Pos, Kaju) with crane switches and the moving load
    ''' set TK() of each point.
    ''' </summary>
    Structure Sh_Kju_Data

        Public GPNum As Integer
        Public Pos() As Double
        Public Kaju() As Double
        Public Crne() As Integer
        Public Crjt() As Integer
        Public HKju() As Double
        Public MKju() As Double
        Public TK() As TK_Kaju_Data

        ''' <summary>
        ''' The point arrays hold 50 entries, 0 to 49 (one grid row each); every TK gets 50
        ''' stations, the rows of the frmTKList grid.
        ''' </summary>
        Public Sub Init(ByVal sw As Integer)

            Dim i As Integer

            If sw = 0 Then
                GPNum = 0
                ReDim Pos(49) : ReDim Kaju(49) : ReDim Crne(49) : ReDim Crjt(49)
                ReDim HKju(49) : ReDim MKju(49)
                ReDim TK(49)
                For i = 0 To 49
                    TK(i).Init(49)
                Next
            Else
                ReDim Preserve Pos(49) : ReDim Preserve Kaju(49) : ReDim Preserve Crne(49)
                ReDim Preserve Crjt(49) : ReDim Preserve HKju(49) : ReDim Preserve MKju(49)
                ReDim Preserve TK(49)
                For i = 0 To 49
                    If TK(i).DDx Is Nothing Then TK(i).Init(49)
                Next
            End If

        End Sub

    End Structure

    Structure To_Kju_Data

        Public GPNum As Integer
        Public Pos() As Double
        Public Kaju() As Double

        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then
                GPNum = 0
                ReDim Pos(49) : ReDim Kaju(49)
            Else
                ReDim Preserve Pos(49) : ReDim Preserve Kaju(49)
            End If

        End Sub

    End Structure

    ''' <summary>
    ''' 他外力. The (,) tables are (方向 0〜3, 荷重条件 0〜10).
    ''' </summary>
    Structure GPw_Data

        Public Sh_Kju(,) As Sh_Kju_Data
        Public To_Kju(,) As To_Kju_Data
        Public sw_Frk(,) As Integer
        Public sw_Mtt(,) As Integer
        Public sw_Mts(,) As Integer
        Public lmmMtt(,) As Double
        Public lmmMts(,) As Double
        Public Yoatsu(,) As Double
        Public sw_YCl() As Integer
        Public sw_yKT() As Integer
        Public Hm() As Double
        Public Wm As Double

        ' 係船・牽引・暴風（0〜1）
        Public Kenin() As Double
        Public Setgn() As Double
        Public Set_Jo(,) As Integer
        Public StKn_b(,) As Double
        Public SW_hsn(,) As Integer
        Public hsn_ps(,) As Double

        ' 揚圧力の係数（frmPYat: 0=直角 1=平行, 22 行）
        Public yHT As Integer
        Public yHH As Integer
        Public PYht(,) As Double
        Public PYhh(,) As Double

        Public Sub Init(ByVal sw As Integer)

            Dim i As Integer, j As Integer

            If sw = 0 Then
                Wm = 0.0#
                yHT = 0 : yHH = 0
                ReDim Sh_Kju(3, 10)
                ReDim To_Kju(3, 10)
                ReDim sw_Frk(3, 10) : ReDim sw_Mtt(3, 10) : ReDim sw_Mts(3, 10)
                ReDim lmmMtt(3, 10) : ReDim lmmMts(3, 10) : ReDim Yoatsu(3, 10)
                ReDim sw_YCl(3) : ReDim sw_yKT(3) : ReDim Hm(3)
                ReDim Kenin(1) : ReDim Setgn(1)
                ReDim Set_Jo(1, 1) : ReDim StKn_b(1, 1) : ReDim SW_hsn(1, 1) : ReDim hsn_ps(1, 1)
                ReDim PYht(1, 21) : ReDim PYhh(1, 21)
            Else
                ReDim Preserve Sh_Kju(3, 10)
                ReDim Preserve To_Kju(3, 10)
                ReDim Preserve sw_Frk(3, 10) : ReDim Preserve sw_Mtt(3, 10) : ReDim Preserve sw_Mts(3, 10)
                ReDim Preserve lmmMtt(3, 10) : ReDim Preserve lmmMts(3, 10) : ReDim Preserve Yoatsu(3, 10)
                ReDim Preserve sw_YCl(3) : ReDim Preserve sw_yKT(3) : ReDim Preserve Hm(3)
                ReDim Preserve Kenin(1) : ReDim Preserve Setgn(1)
                ReDim Preserve Set_Jo(1, 1) : ReDim Preserve StKn_b(1, 1)
                ReDim Preserve SW_hsn(1, 1) : ReDim Preserve hsn_ps(1, 1)
                ReDim Preserve PYht(1, 21) : ReDim Preserve PYhh(1, 21)
            End If

            For i = 0 To 3
                For j = 0 To 10
                    Sh_Kju(i, j).Init(sw)
                    To_Kju(i, j).Init(sw)
                Next
            Next

        End Sub

    End Structure

#End Region

#Region "上部工"

    ''' <summary>
    ''' 桁の一径間（Blgdata.Horo, 1〜HNum）.
    ''' </summary>
    Structure Horo_Kt_Data

        Public GL As Double
        Public SL As Double
        Public Ny As Integer
        Public p1 As Integer
        Public p2 As Integer
        Public L() As Double
        Public P() As Double
        Public Q() As Double

        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then
                GL = 0.0# : SL = 0.0# : Ny = 0 : p1 = 0 : p2 = 0
                ReDim L(1) : ReDim P(1) : ReDim Q(1)
            Else
                ReDim Preserve L(1) : ReDim Preserve P(1) : ReDim Preserve Q(1)
            End If

        End Sub

    End Structure

    ''' <summary>
    ''' PC 鋼材一本（左右対称に 2 本）: X from the centre line, Y up from the bottom (mm), Kei the
    ''' number of the steel in the PC steel table (PCK_z_jpn.pcz).
    ''' </summary>
    Structure PCK_Data
        Public X As Double
        Public Y As Double
        Public Kei As Double
    End Structure

    ''' <summary>
    ''' ホロー桁の断面. PC(0..31) are the dimensions in mm as DrawHoro reads them; the result
    ''' arrays Aa..wp hold (0) = the concrete section and (1) = the section with the PC steel
    ''' (cm units), filled by Cal_HoroShgn.
    ''' </summary>
    Structure Horo_Data

        Public Name As String
        Public Np As Integer
        Public PC() As Double
        Public PCK() As PCK_Data
        Public sw_Edt As Integer         ' 0=標準桁（編集・削除不可） 1=ユーザー登録

        Public Aa() As Double
        Public yu() As Double
        Public yl() As Double
        Public ep() As Double
        Public Ii() As Double
        Public wu() As Double
        Public wl() As Double
        Public wp() As Double

        ''' <summary>
        ''' Clears the girder: PC gets 32 entries, PCK 100 and each result array two.
        ''' </summary>
        Public Sub Init()

            Name = ""
            Np = 0
            sw_Edt = 0
            ReDim PC(31)
            ReDim PCK(99)
            ReDim Aa(1) : ReDim yu(1) : ReDim yl(1) : ReDim ep(1)
            ReDim Ii(1) : ReDim wu(1) : ReDim wl(1) : ReDim wp(1)

        End Sub

        ''' <summary>
        ''' Makes this an independent copy of src, results included. The two Integer arguments
        ''' are the ones every caller passes (0 and the Horo_T switch); the copy is whole for any
        ''' value.
        ''' </summary>
        Public Sub Copy(ByVal src As Horo_Data, ByVal n As Integer, ByVal sw As Integer)

            Name = src.Name
            Np = src.Np
            sw_Edt = src.sw_Edt
            PC = Include_Copy.Cln(src.PC)
            PCK = Include_Copy.Cln(src.PCK)
            Aa = Include_Copy.Cln(src.Aa)
            yu = Include_Copy.Cln(src.yu)
            yl = Include_Copy.Cln(src.yl)
            ep = Include_Copy.Cln(src.ep)
            Ii = Include_Copy.Cln(src.Ii)
            wu = Include_Copy.Cln(src.wu)
            wl = Include_Copy.Cln(src.wl)
            wp = Include_Copy.Cln(src.wp)

            If PC Is Nothing Then ReDim PC(31)
            If PCK Is Nothing Then ReDim PCK(99)
            If Aa Is Nothing Then ReDim Aa(1)
            If yu Is Nothing Then ReDim yu(1)
            If yl Is Nothing Then ReDim yl(1)
            If ep Is Nothing Then ReDim ep(1)
            If Ii Is Nothing Then ReDim Ii(1)
            If wu Is Nothing Then ReDim wu(1)
            If wl Is Nothing Then ReDim wl(1)
            If wp Is Nothing Then ReDim wp(1)

        End Sub

        ''' <summary>
        ''' Section properties of the hollow girder, E = Young's modulus of its concrete
        ''' (kN/mm2). The outline is the eight-point polygon DrawHoro fills (top width PC(0),
        ''' bottom width PC(10), height PC(7), vertical sides PC(5) at the bottom and PC(3) at the
        ''' top, slope PC(4)); the void is the seven-point polygon it cuts out (PC(11), PC(12),
        ''' PC(13), PC(15), PC(16)), only when PC(11), PC(12), PC(15), PC(16) and PC(17) are all
        ''' positive. Set (0): concrete. Set (1): with the Np pairs of PC steel (Kei = number in
        ''' the PC steel table FILE_IO.PCK_Kozai read at start-up, which gives the area; two per
        ''' entry off the centre line, one on it) at n = Ep / E, Ep = 200 kN/mm2; with E of 0 or
        ''' less set (1) equals set (0). ep is the distance from the centroid down to the centre of
        ''' the steel and wp = Ii / ep (0 without steel).
        ''' </summary>
        Public Sub Cal_HoroShgn(ByVal E As Double)

            Const Ep As Double = 200.0#

            If PC Is Nothing Then ReDim PC(31)
            If Aa Is Nothing Then Init_Result()
            If Aa.Length < 2 Then Init_Result()

            Dim H As Double = PC(7)
            Dim bt As Double = PC(0) / 2
            Dim bb As Double = PC(10) / 2
            Dim hl As Double = PC(3)
            If hl <= 0 Then hl = H - PC(4) - PC(5)

            ' 外形（y は下面から上向き, mm）
            Dim ox() As Double = {-bb, bb, bb, bt, bt, -bt, -bt, -bb}
            Dim oy() As Double = {0, 0, PC(5), PC(5) + PC(4), H, H, H - hl, PC(5)}

            Dim A As Double, Sx As Double, Ix As Double
            Poly_Shgn(ox, oy, A, Sx, Ix)

            ' 中空部
            If PC(11) > 0 And PC(12) > 0 And PC(15) > 0 And PC(16) > 0 And PC(17) > 0 Then
                Dim xs As Double = bt - PC(13)
                Dim hx() As Double = {0, xs, xs, xs - PC(15), -(xs - PC(15)), -xs, -xs}
                Dim hy() As Double = {PC(11), PC(11) + PC(12), H - PC(16) - PC(15), H - PC(16), H - PC(16), H - PC(16) - PC(15), PC(11) + PC(12)}
                Dim Ah As Double, Sh As Double, Ih As Double
                Poly_Shgn(hx, hy, Ah, Sh, Ih)
                A -= Ah
                Sx -= Sh
                Ix -= Ih
            End If

            ' PC 鋼材（Kei は公称径、断面積は PC 鋼材表の同じ径の行から）
            Dim Ap As Double = 0, Sp As Double = 0, Ipp As Double = 0
            Dim k As Integer, m As Integer, a1 As Double
            If PCK IsNot Nothing And FILE_IO.PCK_Kozai IsNot Nothing Then
                For k = 0 To Math.Min(Np, PCK.Length) - 1
                    m = FILE_IO.PCK_Kozai.GetUpperBound(0)
                    Do While m >= 0 AndAlso FILE_IO.PCK_Kozai(m).Kei <> PCK(k).Kei
                        m -= 1
                    Loop
                    If m < 0 Then Continue For
                    a1 = FILE_IO.PCK_Kozai(m).Area
                    If PCK(k).X <> 0 Then a1 *= 2
                    Ap += a1
                    Sp += a1 * PCK(k).Y
                    Ipp += a1 * PCK(k).Y ^ 2
                Next
            End If

            Dim n As Double = 1
            If E > 0 Then n = Ep / E

            Set_Result(0, A, Sx, Ix, H, Ap, Sp)
            If E > 0 Then
                Set_Result(1, A + (n - 1) * Ap, Sx + (n - 1) * Sp, Ix + (n - 1) * Ipp, H, Ap, Sp)
            Else
                Set_Result(1, A, Sx, Ix, H, Ap, Sp)
            End If

        End Sub

        Private Sub Init_Result()
            ReDim Aa(1) : ReDim yu(1) : ReDim yl(1) : ReDim ep(1)
            ReDim Ii(1) : ReDim wu(1) : ReDim wl(1) : ReDim wp(1)
        End Sub

        ''' <summary>
        ''' Stores set k from area A (mm2), first moment Sx and second moment Ix about the bottom
        ''' (mm3, mm4), height H and the steel area / first moment (mm). Results in cm.
        ''' </summary>
        Private Sub Set_Result(ByVal k As Integer, ByVal A As Double, ByVal Sx As Double, ByVal Ix As Double,
                               ByVal H As Double, ByVal Ap As Double, ByVal Sp As Double)

            If A <= 0 Then
                Aa(k) = 0 : yu(k) = 0 : yl(k) = 0 : ep(k) = 0
                Ii(k) = 0 : wu(k) = 0 : wl(k) = 0 : wp(k) = 0
                Exit Sub
            End If

            Dim yg As Double = Sx / A
            Dim Ig As Double = Ix - A * yg ^ 2

            Aa(k) = A / 100
            yl(k) = yg / 10
            yu(k) = (H - yg) / 10
            Ii(k) = Ig / 10000
            If yu(k) > 0 Then wu(k) = Ii(k) / yu(k) Else wu(k) = 0
            If yl(k) > 0 Then wl(k) = Ii(k) / yl(k) Else wl(k) = 0
            If Ap > 0 Then
                ep(k) = (yg - Sp / Ap) / 10
            Else
                ep(k) = 0
            End If
            If ep(k) <> 0 Then wp(k) = Ii(k) / ep(k) Else wp(k) = 0

        End Sub

        ''' <summary>
        ''' Area, first and second moment about y = 0 of a simple polygon (either direction).
        ''' </summary>
        Private Shared Sub Poly_Shgn(ByVal x() As Double, ByVal y() As Double, ByRef A As Double, ByRef Sx As Double, ByRef Ix As Double)

            Dim i As Integer, j As Integer, c As Double
            A = 0 : Sx = 0 : Ix = 0
            For i = 0 To x.Length - 1
                j = (i + 1) Mod x.Length
                c = x(i) * y(j) - x(j) * y(i)
                A += c
                Sx += c * (y(i) + y(j))
                Ix += c * (y(i) ^ 2 + y(i) * y(j) + y(j) ^ 2)
            Next
            A /= 2
            Sx /= 6
            Ix /= 12
            If A < 0 Then
                A = -A : Sx = -Sx : Ix = -Ix
            End If

        End Sub

    End Structure

    Structure PC_Hr_Data

        Public np As Integer
        Public H() As Double
        Public L() As Double

        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then
                np = 0
                ReDim H(49) : ReDim L(49)
            Else
                ReDim Preserve H(49) : ReDim Preserve L(49)
            End If

        End Sub

    End Structure

    Structure Dn_Data
        Public a As Double
        Public b As Double
        Public c As Double
    End Structure

    ''' <summary>
    ''' 受梁. Dn is 1-based (1〜Np); the code refits it to Np with ReDim Preserve.
    ''' </summary>
    Structure Ukehari_Data

        Public a() As Double
        Public d() As Double
        Public e() As Double
        Public tsw() As Integer
        Public Np As Integer
        Public Dn() As Dn_Data

        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then
                Np = 0
                ReDim a(6) : ReDim d(1) : ReDim e(1) : ReDim tsw(1)
                ReDim Dn(50)
            Else
                ReDim Preserve a(6) : ReDim Preserve d(1) : ReDim Preserve e(1) : ReDim Preserve tsw(1)
                If Dn Is Nothing Then ReDim Dn(50)
                If Dn.Length < Np + 1 Then ReDim Preserve Dn(Np)
            End If

        End Sub

    End Structure

    Structure Tifuku_Data
        Public Haba_u As Double
        Public Haba_d As Double
        Public Pattern As Integer
    End Structure

    ''' <summary>
    ''' PC 桁の上部工. Horo() is the girder table (HoroNumber standard girders, then HoroCstmNm
    ''' user girders); Horo_T is the working copy for the support part.
    ''' </summary>
    Structure PC_Data

        Public Horo() As Horo_Data
        Public Horo_T As Horo_Data
        Public sw_Hro As Integer
        Public sw_Hrs As Integer
        Public HoroCnt As Integer
        Public HoroKJ As Integer
        Public WM_Hba As Double
        Public HDanse As Double
        Public KDanse As Double
        Public H_Gnma As Double
        Public K_Gnma As Double
        Public T_Gnma As Double
        Public U_Gnma As Double
        Public Hoso_Gnma As Double
        Public HosoAtsu As Double
        Public CS_b As Double
        Public CS_h As Double
        Public CS_Gnma As Double
        Public CS_Ps() As Double
        Public CS_sw() As Integer
        Public Hr As PC_Hr_Data
        Public Ukehari As Ukehari_Data
        Public UkeDan As Integer
        Public sw_Uke As Integer
        Public sw_UkeHri() As Integer
        Public sw_Rn_Hs() As Integer
        Public sw_PC_hnj() As Integer
        Public sw_PCh_hk As Integer
        Public Tifuku() As Tifuku_Data

        ''' <summary>
        ''' sw = 0 clears the case values; the girder table Horo() is kept when it exists (the
        ''' start-up reader fills it).
        ''' </summary>
        Public Sub Init(ByVal sw As Integer)

            If Horo Is Nothing Then
                ReDim Horo(0)
                Horo(0).Init()
            End If
            If sw = 0 Then
                Horo_T.Init()
                sw_Hro = 0 : sw_Hrs = 0 : HoroCnt = 0 : HoroKJ = 0
                WM_Hba = 0.0# : HDanse = 0.0# : KDanse = 0.0#
                H_Gnma = 0.0# : K_Gnma = 0.0# : T_Gnma = 0.0# : U_Gnma = 0.0#
                Hoso_Gnma = 0.0# : HosoAtsu = 0.0#
                CS_b = 0.0# : CS_h = 0.0# : CS_Gnma = 0.0#
                UkeDan = 0 : sw_Uke = 0 : sw_PCh_hk = 0
                ReDim CS_Ps(3) : ReDim CS_sw(3)
                ReDim sw_UkeHri(1) : ReDim sw_Rn_Hs(1) : ReDim sw_PC_hnj(1)
                ReDim Tifuku(1)
            Else
                If Horo_T.PC Is Nothing Then Horo_T.Init()
                ReDim Preserve CS_Ps(3) : ReDim Preserve CS_sw(3)
                ReDim Preserve sw_UkeHri(1) : ReDim Preserve sw_Rn_Hs(1) : ReDim Preserve sw_PC_hnj(1)
                ReDim Preserve Tifuku(1)
            End If
            Hr.Init(sw)
            Ukehari.Init(sw)

        End Sub

        ''' <summary>
        ''' Girder j becomes an independent copy of girder i.
        ''' </summary>
        Public Sub Copy_HoroData(ByVal i As Integer, ByVal j As Integer)

            If i = j Then Exit Sub
            Horo(j).Copy(Horo(i), 0, 0)

        End Sub

        ''' <summary>
        ''' Names girder j, copied from girder i, as a user girder: the name of i followed by the
        ''' first number in brackets that no other girder uses, e.g. "PC-1(1)". The entry becomes
        ''' editable (sw_Edt = 1).
        ''' </summary>
        Public Sub Set_Horo_Name(ByVal i As Integer, ByVal j As Integer)

            Dim bs As String = Horo(i).Name
            If bs Is Nothing Then bs = ""
            ' 既に "(n)" の付いた名前からは元の名前を使う
            Dim p As Integer = bs.LastIndexOf("(")
            If p > 0 And bs.EndsWith(")") Then
                If IsNumeric(bs.Substring(p + 1, bs.Length - p - 2)) Then bs = bs.Substring(0, p)
            End If

            Dim k As Integer, m As Integer = 1, used As Boolean
            Do
                used = False
                For k = 0 To Horo.Length - 1
                    If k <> j And Horo(k).Name = bs & "(" & CStr(m) & ")" Then
                        used = True
                        Exit For
                    End If
                Next
                If Not used Then Exit Do
                m += 1
            Loop
            Horo(j).Name = bs & "(" & CStr(m) & ")"
            Horo(j).sw_Edt = 1

        End Sub

    End Structure

    Structure RC_Hr_Data

        Public np As Integer
        Public H() As Double
        Public L() As Double
        Public B() As Double
        Public B_Atsu As Double
        Public HosoAtsu As Double

        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then
                np = 0 : B_Atsu = 0.0# : HosoAtsu = 0.0#
                ReDim H(49) : ReDim L(49) : ReDim B(49)
            Else
                ReDim Preserve H(49) : ReDim Preserve L(49) : ReDim Preserve B(49)
            End If

        End Sub

    End Structure

    Structure Jijyu_Data

        Public Ns As Integer
        Public Pos() As Double
        Public Sig() As Double

        Public Sub Init(ByVal sw As Integer)

            If sw = 0 Then
                Ns = 0
                ReDim Pos(49) : ReDim Sig(49)
            Else
                ReDim Preserve Pos(49) : ReDim Preserve Sig(49)
            End If

        End Sub

    End Structure

    ''' <summary>
    ''' RC 上部工: Hr and Jijyu one per direction (0〜3).
    ''' </summary>
    Structure RC_Data

        Public Epron As Double
        Public Hr() As RC_Hr_Data
        Public Jijyu() As Jijyu_Data

        Public Sub Init(ByVal sw As Integer)

            Dim i As Integer
            If sw = 0 Then Epron = 0.0#
            ReDim Preserve Hr(3)
            ReDim Preserve Jijyu(3)
            For i = 0 To 3
                Hr(i).Init(sw)
                Jijyu(i).Init(sw)
            Next

        End Sub

    End Structure

    Structure Jobuko_Data

        Public PC As PC_Data
        Public RC As RC_Data

        Public Sub Init(ByVal sw As Integer)
            PC.Init(sw)
            RC.Init(sw)
        End Sub

    End Structure

#End Region

#Region "計算結果"

    ''' <summary>
    ''' 杭補強の計算: SWC = OpenFile_Hky_kg result (non-zero when results exist), Sekkei = the
    ''' design values Cal_KuiHky fills for SaveFile_Hky.
    ''' </summary>
    Structure HKhn_Data
        Public SWC As Integer
        Public Sekkei() As Double
    End Structure

    Structure kek_Data
        Public SWK As Integer
    End Structure

#End Region

End Module
