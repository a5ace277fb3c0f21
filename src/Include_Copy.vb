''' <summary>
''' Copies that bring Chk_Blg (and CKui) level with the edited data, one input screen at a time,
''' and the pile-row copies frmKuiSun uses to keep and restore PKui.
''' Assigning a structure copies its scalars but shares its arrays, so every copy here clones the
''' arrays down to the last level: the snapshot must not change when the edited data does.
''' </summary>
Module Include_Copy

#Region "配列の複製"

    ''' <summary>
    ''' Independent copy of a one-dimensional array (Nothing stays Nothing). The elements are
    ''' copied as they are, so structures holding arrays need one of the Dup_* functions too.
    ''' </summary>
    Friend Function Cln(Of T)(ByVal a() As T) As T()
        If a Is Nothing Then Return Nothing
        Return CType(a.Clone(), T())
    End Function

    Friend Function Cln(Of T)(ByVal a(,) As T) As T(,)
        If a Is Nothing Then Return Nothing
        Return CType(a.Clone(), T(,))
    End Function

#End Region

#Region "入力画面ごとのコピー（Blgdata → Chk_Blg）"

    ''' <summary>
    ''' 基本条件: the whole Kihon and the case name.
    ''' </summary>
    Public Sub Copy_Kihon(ByRef src As Kihon_Data, ByRef dst As Kihon_Data, ByRef sBlg As Blg_Data, ByRef dBlg As Blg_Data)

        dst = Dup_Kihon(src)
        dBlg.G_Name = sBlg.G_Name

    End Sub

    ''' <summary>
    ''' 部分係数 (BK, KK, MK and the names BK_Nm).
    ''' </summary>
    Public Sub Copy_BKS(ByRef src As Blg_Data, ByRef dst As Blg_Data)

        Dim i As Integer

        If src.BK Is Nothing Then
            dst.BK = Nothing
        Else
            dst.BK = Cln(src.BK)
            For i = 0 To dst.BK.Length - 1
                dst.BK(i).Gn = Dup_Gn(src.BK(i).Gn)
            Next
        End If
        If src.KK Is Nothing Then
            dst.KK = Nothing
        Else
            dst.KK = Cln(src.KK)
            For i = 0 To dst.KK.Length - 1
                dst.KK(i).GKh = Cln(src.KK(i).GKh)
                dst.KK(i).GPk = Cln(src.KK(i).GPk)
                dst.KK(i).Gqk = Cln(src.KK(i).Gqk)
            Next
        End If
        If src.MK Is Nothing Then
            dst.MK = Nothing
        Else
            dst.MK = Cln(src.MK)
            For i = 0 To dst.MK.Length - 1
                dst.MK(i).Gsc = Cln(src.MK(i).Gsc)
            Next
        End If
        dst.BK_Nm = Cln(src.BK_Nm)

    End Sub

    ''' <summary>
    ''' 杭全体の条件 (KuiSun) with the 毎に設定 switches of the pile and corrosion data.
    ''' </summary>
    Public Sub Copy_KuiSun(ByRef src As Blg_Data, ByRef dst As Blg_Data)

        dst.KuiSun = src.KuiSun
        dst.KuiSun.sw_FLM_BZ = Cln(src.KuiSun.sw_FLM_BZ)
        dst.KuiSun.X_Neire = Cln(src.KuiSun.X_Neire)
        dst.KuiSun.Taiyo_Nensu = Cln(src.KuiSun.Taiyo_Nensu)
        dst.KuiSun.Denki_Nensu = Cln(src.KuiSun.Denki_Nensu)
        dst.KuiSun.Denki_Ritsu = Cln(src.KuiSun.Denki_Ritsu)

        dst.sw_cpy_Kui = Cln(src.sw_cpy_Kui)
        dst.sw_cpy_Fsk = Cln(src.sw_cpy_Fsk)
        dst.Nm_cpy_Kui = Cln(src.Nm_cpy_Kui)
        dst.Nm_cpy_Fsk = Cln(src.Nm_cpy_Fsk)

    End Sub

    ''' <summary>
    ''' 杭データ: CKui becomes an independent copy of Pile, and the 毎に設定 switches that say how
    ''' the pile data is shared (sw_cpy_* / Nm_cpy_* of every screen) are brought level in
    ''' Chk_Blg. Every screen with pile data calls this after its own check, so the 他外力
    ''' switches, which Copy_GPow cannot reach, are kept level here too.
    ''' </summary>
    Public Sub Copy_KuiData()

        Dim i As Integer, j As Integer

        Chk_Blg.sw_cpy_Kui = Cln(Blgdata.sw_cpy_Kui)
        Chk_Blg.sw_cpy_Fsk = Cln(Blgdata.sw_cpy_Fsk)
        Chk_Blg.sw_cpy_Dos = Cln(Blgdata.sw_cpy_Dos)
        Chk_Blg.sw_cpy_Gyk = Cln(Blgdata.sw_cpy_Gyk)
        Chk_Blg.sw_cpy_Cal = Cln(Blgdata.sw_cpy_Cal)
        Chk_Blg.Nm_cpy_Kui = Cln(Blgdata.Nm_cpy_Kui)
        Chk_Blg.Nm_cpy_Fsk = Cln(Blgdata.Nm_cpy_Fsk)
        Chk_Blg.Nm_cpy_Dos = Cln(Blgdata.Nm_cpy_Dos)
        Chk_Blg.Nm_cpy_Gyk = Cln(Blgdata.Nm_cpy_Gyk)
        Chk_Blg.Nm_cpy_Cal = Cln(Blgdata.Nm_cpy_Cal)

        If Pile Is Nothing Then
            CKui = Nothing
            Exit Sub
        End If
        ReDim CKui(Pile.Length - 1)
        For i = 0 To Pile.Length - 1
            If Pile(i).KRow IsNot Nothing Then
                ReDim CKui(i).KRow(Pile(i).KRow.Length - 1)
                For j = 0 To Pile(i).KRow.Length - 1
                    CKui(i).KRow(j) = Dup_Pile(Pile(i).KRow(j))
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' 上部工: the whole Jobuko (girder table included), the spans Horo(), HNum, HoroNum, Saika
    ''' and Num; ChkHoroNumber takes the current number of girders.
    ''' </summary>
    Public Sub Copy_Jobuko(ByRef src As Jobuko_Data, ByRef dst As Jobuko_Data, ByRef sBlg As Blg_Data, ByRef dBlg As Blg_Data)

        Dim i As Integer

        dst = Dup_Jobuko(src)

        dBlg.HNum = sBlg.HNum
        dBlg.HoroNum = sBlg.HoroNum
        If sBlg.Horo Is Nothing Then
            dBlg.Horo = Nothing
        Else
            dBlg.Horo = Cln(sBlg.Horo)
            For i = 0 To dBlg.Horo.Length - 1
                dBlg.Horo(i).L = Cln(sBlg.Horo(i).L)
                dBlg.Horo(i).P = Cln(sBlg.Horo(i).P)
                dBlg.Horo(i).Q = Cln(sBlg.Horo(i).Q)
            Next
        End If
        dBlg.Saika = Cln(sBlg.Saika)
        dBlg.Num = Cln(sBlg.Num)

        ChkHoroNumber = HoroNumber + HoroCstmNm

    End Sub

    ''' <summary>
    ''' 土質条件: Kihon.Bunbo / Kihon.alf and the 毎に設定 switches of the soil data.
    ''' </summary>
    Public Sub Copy_Doso(ByRef src As Blg_Data, ByRef dst As Blg_Data)

        dst.Kihon.Bunbo = src.Kihon.Bunbo
        dst.Kihon.alf = Cln(src.Kihon.alf)
        dst.sw_cpy_Dos = Cln(src.sw_cpy_Dos)
        dst.Nm_cpy_Dos = Cln(src.Nm_cpy_Dos)

    End Sub

    ''' <summary>
    ''' 他外力: the whole GPw, load points and moving loads included.
    ''' </summary>
    Public Sub Copy_GPow(ByRef src As GPw_Data, ByRef dst As GPw_Data)

        Dim i As Integer, j As Integer

        dst = src
        If src.Sh_Kju IsNot Nothing Then
            dst.Sh_Kju = Cln(src.Sh_Kju)
            For i = 0 To src.Sh_Kju.GetUpperBound(0)
                For j = 0 To src.Sh_Kju.GetUpperBound(1)
                    dst.Sh_Kju(i, j) = Dup_Sh_Kju(src.Sh_Kju(i, j))
                Next
            Next
        End If
        If src.To_Kju IsNot Nothing Then
            dst.To_Kju = Cln(src.To_Kju)
            For i = 0 To src.To_Kju.GetUpperBound(0)
                For j = 0 To src.To_Kju.GetUpperBound(1)
                    dst.To_Kju(i, j).Pos = Cln(src.To_Kju(i, j).Pos)
                    dst.To_Kju(i, j).Kaju = Cln(src.To_Kju(i, j).Kaju)
                Next
            Next
        End If
        dst.sw_Frk = Cln(src.sw_Frk)
        dst.sw_Mtt = Cln(src.sw_Mtt)
        dst.sw_Mts = Cln(src.sw_Mts)
        dst.lmmMtt = Cln(src.lmmMtt)
        dst.lmmMts = Cln(src.lmmMts)
        dst.Yoatsu = Cln(src.Yoatsu)
        dst.sw_YCl = Cln(src.sw_YCl)
        dst.sw_yKT = Cln(src.sw_yKT)
        dst.Hm = Cln(src.Hm)
        dst.Kenin = Cln(src.Kenin)
        dst.Setgn = Cln(src.Setgn)
        dst.Set_Jo = Cln(src.Set_Jo)
        dst.StKn_b = Cln(src.StKn_b)
        dst.SW_hsn = Cln(src.SW_hsn)
        dst.hsn_ps = Cln(src.hsn_ps)
        dst.PYht = Cln(src.PYht)
        dst.PYhh = Cln(src.PYhh)

    End Sub

    ''' <summary>
    ''' 計算条件: the whole Cal, the case names Kj_Nm, sw_Kj, the 毎に設定 switches of the
    ''' calculation data and the two values the screen shows from GPw / Gnk (Wm, GnmaBK).
    ''' </summary>
    Public Sub Copy_CalJoken(ByRef src As Blg_Data, ByRef dst As Blg_Data)

        dst.Cal = src.Cal
        dst.Cal.SijiHan = Cln(src.Cal.SijiHan)
        dst.Cal.sw_KuiNum = Cln(src.Cal.sw_KuiNum)
        dst.Cal.SW_NK = Cln(src.Cal.SW_NK)
        dst.Cal.swKuiT = Cln(src.Cal.swKuiT)
        dst.Cal.swWrms = Cln(src.Cal.swWrms)
        dst.Cal.sw_Jsn = Cln(src.Cal.sw_Jsn)
        dst.Cal.Jsn2007 = Cln(src.Cal.Jsn2007)
        dst.Cal.JsnGyko = Cln(src.Cal.JsnGyko)
        dst.Cal.Jsn_H11 = Cln(src.Cal.Jsn_H11)
        dst.Cal.KSHT = Cln(src.Cal.KSHT)
        dst.Cal.KSHH = Cln(src.Cal.KSHH)

        dst.Kj_Nm = Cln(src.Kj_Nm)
        dst.sw_Kj = src.sw_Kj
        dst.sw_cpy_Cal = Cln(src.sw_cpy_Cal)
        dst.Nm_cpy_Cal = Cln(src.Nm_cpy_Cal)
        dst.GPw.Wm = src.GPw.Wm
        dst.Gnk.GnmaBK = Cln(src.Gnk.GnmaBK)

    End Sub

    ''' <summary>
    ''' 限界状態: the whole Gnk.
    ''' </summary>
    Public Sub Copy_Genk(ByRef src As Blg_Data, ByRef dst As Blg_Data)

        dst.Gnk = src.Gnk
        dst.Gnk.GanmaB = Cln(src.Gnk.GanmaB)
        dst.Gnk.GanmaF = Cln(src.Gnk.GanmaF)
        dst.Gnk.GanmaM = Cln(src.Gnk.GanmaM)
        dst.Gnk.GanmaI = Cln(src.Gnk.GanmaI)
        dst.Gnk.GnmaBK = Cln(src.Gnk.GnmaBK)

    End Sub

#End Region

#Region "杭一列のコピー（frmKuiSun）"

    ''' <summary>
    ''' 杭寸法 (Kui, with 継手 and 充填): dst.Kui becomes an independent copy of src.Kui.
    ''' </summary>
    Public Sub Copy_Pile_KuiData(ByVal src As Pile_Shgn_Data, ByRef dst As Pile_Shgn_Data)
        dst.Kui = Dup_KuiSun(src.Kui)
    End Sub

    ''' <summary>
    ''' 杭の補強 (Hky).
    ''' </summary>
    Public Sub Copy_Pile_HkyData(ByVal src As Pile_Shgn_Data, ByRef dst As Pile_Shgn_Data)
        dst.Hky = Dup_Hokyo(src.Hky)
    End Sub

    ''' <summary>
    ''' 杭頭部 (Tob).
    ''' </summary>
    Public Sub Copy_Pile_TobData(ByVal src As Pile_Shgn_Data, ByRef dst As Pile_Shgn_Data)
        dst.Tob = src.Tob
        dst.Tob.Entan = Cln(src.Tob.Entan)
    End Sub

#End Region

#Region "構造体の複製"

    Private Function Dup_Kihon(ByVal s As Kihon_Data) As Kihon_Data
        Dim d As Kihon_Data = s
        d.KuiCount = Cln(s.KuiCount)
        d.T_Kui = Cln(s.T_Kui)
        d.Y_Kui = Cln(s.Y_Kui)
        d.KobaiPos = Cln(s.KobaiPos)
        d.sw_Cal = Cln(s.sw_Cal)
        d.sw_gHk = Cln(s.sw_gHk)
        d.gKt_Hk = Cln(s.gKt_Hk)
        d.Pattern = Cln(s.Pattern)
        d.HoH = Cln(s.HoH)
        d.HoT = Cln(s.HoT)
        d.HoH_Moji = Cln(s.HoH_Moji)
        d.HoT_Moji = Cln(s.HoT_Moji)
        d.W_JA = Cln(s.W_JA)
        d.alf = Cln(s.alf)
        Return d
    End Function

    Private Function Dup_Gn(ByVal s() As Gn_Data) As Gn_Data()
        If s Is Nothing Then Return Nothing
        Dim d() As Gn_Data = Cln(s)
        Dim i As Integer
        For i = 0 To d.Length - 1
            d(i).Gko = Cln(s(i).Gko) : d(i).GKh = Cln(s(i).GKh) : d(i).GPk = Cln(s(i).GPk)
            d(i).Gqk = Cln(s(i).Gqk) : d(i).Gak = Cln(s(i).Gak) : d(i).Gc0 = Cln(s(i).Gc0)
            d(i).Gn0 = Cln(s(i).Gn0) : d(i).Gh1 = Cln(s(i).Gh1) : d(i).Ga1 = Cln(s(i).Ga1)
            d(i).Ga3 = Cln(s(i).Ga3)
        Next
        Return d
    End Function

    Private Function Dup_Horo(ByVal s As Horo_Data) As Horo_Data
        Dim d As Horo_Data = s
        d.PC = Cln(s.PC)
        d.PCK = Cln(s.PCK)
        d.Aa = Cln(s.Aa) : d.yu = Cln(s.yu) : d.yl = Cln(s.yl) : d.ep = Cln(s.ep)
        d.Ii = Cln(s.Ii) : d.wu = Cln(s.wu) : d.wl = Cln(s.wl) : d.wp = Cln(s.wp)
        Return d
    End Function

    Private Function Dup_Jobuko(ByVal s As Jobuko_Data) As Jobuko_Data

        Dim d As Jobuko_Data = s
        Dim i As Integer

        ' == PC ==
        If s.PC.Horo IsNot Nothing Then
            d.PC.Horo = Cln(s.PC.Horo)
            For i = 0 To d.PC.Horo.Length - 1
                d.PC.Horo(i) = Dup_Horo(s.PC.Horo(i))
            Next
        End If
        d.PC.Horo_T = Dup_Horo(s.PC.Horo_T)
        d.PC.CS_Ps = Cln(s.PC.CS_Ps)
        d.PC.CS_sw = Cln(s.PC.CS_sw)
        d.PC.Hr.H = Cln(s.PC.Hr.H)
        d.PC.Hr.L = Cln(s.PC.Hr.L)
        d.PC.Ukehari.a = Cln(s.PC.Ukehari.a)
        d.PC.Ukehari.d = Cln(s.PC.Ukehari.d)
        d.PC.Ukehari.e = Cln(s.PC.Ukehari.e)
        d.PC.Ukehari.tsw = Cln(s.PC.Ukehari.tsw)
        d.PC.Ukehari.Dn = Cln(s.PC.Ukehari.Dn)
        d.PC.sw_UkeHri = Cln(s.PC.sw_UkeHri)
        d.PC.sw_Rn_Hs = Cln(s.PC.sw_Rn_Hs)
        d.PC.sw_PC_hnj = Cln(s.PC.sw_PC_hnj)
        d.PC.Tifuku = Cln(s.PC.Tifuku)

        ' == RC ==
        If s.RC.Hr IsNot Nothing Then
            d.RC.Hr = Cln(s.RC.Hr)
            For i = 0 To d.RC.Hr.Length - 1
                d.RC.Hr(i).H = Cln(s.RC.Hr(i).H)
                d.RC.Hr(i).L = Cln(s.RC.Hr(i).L)
                d.RC.Hr(i).B = Cln(s.RC.Hr(i).B)
            Next
        End If
        If s.RC.Jijyu IsNot Nothing Then
            d.RC.Jijyu = Cln(s.RC.Jijyu)
            For i = 0 To d.RC.Jijyu.Length - 1
                d.RC.Jijyu(i).Pos = Cln(s.RC.Jijyu(i).Pos)
                d.RC.Jijyu(i).Sig = Cln(s.RC.Jijyu(i).Sig)
            Next
        End If

        Return d

    End Function

    Private Function Dup_Sh_Kju(ByVal s As Sh_Kju_Data) As Sh_Kju_Data
        Dim d As Sh_Kju_Data = s
        Dim i As Integer
        d.Pos = Cln(s.Pos)
        d.Kaju = Cln(s.Kaju)
        d.Crne = Cln(s.Crne)
        d.Crjt = Cln(s.Crjt)
        d.HKju = Cln(s.HKju)
        d.MKju = Cln(s.MKju)
        If s.TK IsNot Nothing Then
            d.TK = Cln(s.TK)
            For i = 0 To d.TK.Length - 1
                d.TK(i).DDx = Cln(s.TK(i).DDx)
                d.TK(i).Dpv = Cln(s.TK(i).Dpv)
                d.TK(i).Dph = Cln(s.TK(i).Dph)
            Next
        End If
        Return d
    End Function

    Private Function Dup_KuiSun(ByVal s As KuiSun) As KuiSun
        Dim d As KuiSun = s
        d.Kuisyu = Cln(s.Kuisyu)
        d.kui = Cln(s.kui)
        d.Atsusa = Cln(s.Atsusa)
        d.JtnHyoko = Cln(s.JtnHyoko)
        d.Jtn_Hnti = Cln(s.Jtn_Hnti)
        d.Tgt_Hyok = Cln(s.Tgt_Hyok)
        d.Tgt_Kuik = Cln(s.Tgt_Kuik)
        d.Tgt_Atsu = Cln(s.Tgt_Atsu)
        d.Tgt_Kuis = Cln(s.Tgt_Kuis)
        d.Tgt_Tegn = Cln(s.Tgt_Tegn)
        d.KKS.m_dHyoko = Cln(s.KKS.m_dHyoko)
        d.KKS.Kui_s = Cln(s.KKS.Kui_s)
        d.KKS.m_dAs = Cln(s.KKS.m_dAs)
        d.KKS.m_dIs = Cln(s.KKS.m_dIs)
        d.KKS.m_dI2 = Cln(s.KKS.m_dI2)
        d.KKS.m_dTgn = Cln(s.KKS.m_dTgn)
        Return d
    End Function

    Private Function Dup_Hokyo(ByVal s As Hokyo) As Hokyo
        Dim d As Hokyo = s
        d.Hyoko = Cln(s.Hyoko)
        d.TKDan = Cln(s.TKDan)
        d.TKHon = Cln(s.TKHon)
        d.Tb_Up = Cln(s.Tb_Up)
        d.Tb_Dw = Cln(s.Tb_Dw)
        d.Slt_N = Cln(s.Slt_N)
        d.Slt_L = Cln(s.Slt_L)
        d.Slt_B = Cln(s.Slt_B)
        Return d
    End Function

    Private Function Dup_Gairyk(ByVal s As Kui_Gairyk_Joken_Data) As Kui_Gairyk_Joken_Data
        Dim d As Kui_Gairyk_Joken_Data = s
        Dim i As Integer
        If s.GK IsNot Nothing Then
            d.GK = Cln(s.GK)
            For i = 0 To d.GK.Length - 1
                d.GK(i).si = Cln(s.GK(i).si)
                d.GK(i).sj = Cln(s.GK(i).sj)
                d.GK(i).xi = Cln(s.GK(i).xi)
                d.GK(i).xj = Cln(s.GK(i).xj)
                d.GK(i).qi = Cln(s.GK(i).qi)
                d.GK(i).qj = Cln(s.GK(i).qj)
            Next
        End If
        Return d
    End Function

    ''' <summary>
    ''' Independent copy of one pile record, every part included.
    ''' </summary>
    Private Function Dup_Pile(ByVal s As Pile_Shgn_Data) As Pile_Shgn_Data

        Dim d As Pile_Shgn_Data = s
        Dim i As Integer

        d.Kui = Dup_KuiSun(s.Kui)
        d.Hky = Dup_Hokyo(s.Hky)
        d.Seko.p = Cln(s.Seko.p)
        d.Seko.q = Cln(s.Seko.q)
        d.Seko.r = Cln(s.Seko.r)
        If s.Fsk IsNot Nothing Then
            d.Fsk = Cln(s.Fsk)
            For i = 0 To d.Fsk.Length - 1
                d.Fsk(i).StLv = Cln(s.Fsk(i).StLv)
                d.Fsk(i).LvMj = Cln(s.Fsk(i).LvMj)
                d.Fsk(i).LvHe = Cln(s.Fsk(i).LvHe)
                d.Fsk(i).LvSW = Cln(s.Fsk(i).LvSW)
                d.Fsk(i).DVal = Cln(s.Fsk(i).DVal)
                d.Fsk(i).Bosk = Cln(s.Fsk(i).Bosk)
                d.Fsk(i).FkSr = Cln(s.Fsk(i).FkSr)
                d.Fsk(i).X = Cln(s.Fsk(i).X)
                d.Fsk(i).Y = Cln(s.Fsk(i).Y)
            Next
        End If
        d.Doso.Hyoko = Cln(s.Doso.Hyoko)
        d.Doso.C0 = Cln(s.Doso.C0)
        d.Doso.kz = Cln(s.Doso.kz)
        d.Doso.CKjun = Cln(s.Doso.CKjun)
        d.Doso.SijiSW = Cln(s.Doso.SijiSW)
        d.Doso.khCal = Cln(s.Doso.khCal)
        d.Doso.N0 = Cln(s.Doso.N0)
        d.Doso.KH = Cln(s.Doso.KH)
        d.Doso.E0 = Cln(s.Doso.E0)
        d.Doso.Gnm = Cln(s.Doso.Gnm)
        d.Doso.fai = Cln(s.Doso.fai)
        d.Doso.Dlt = Cln(s.Doso.Dlt)
        d.Tob.Entan = Cln(s.Tob.Entan)
        d.GHH = Dup_Gairyk(s.GHH)
        d.GHT = Dup_Gairyk(s.GHT)

        Return d

    End Function

#End Region

End Module
