' Supplies the help texts for the pier and pile design input screens: short Japanese one-line
' hints for individual controls, and the names of .htm help pages for each tab. Set_HelpName
' builds the HlpNm table of help file names, indexed by screen row and tab column, and must run
' before anything reads HlpNm. Disp_Msg takes a screen number, routes to one private function per
' screen, and that function uses a second Select on sw and a third on Index to pick a fixed
' string. Every path that matches no case returns the empty string. Set_Type_Number maps a
' control's runtime type to a code from 0 to 6. HlpNm and sw_Gnk are public module fields, so they
' are shared process-wide state that any form can read or overwrite.
Option Strict Off
Option Explicit On

''========================================================================================
''' <summary>
''' エラーメッセージ用レコードの定義
''' </summary>
Module Msg_Lst

    ''' <summary>
    ''' The first index is a screen row and the second a tab position on that screen. The array
    ''' stays Nothing until Set_HelpName runs, so indexing it earlier throws a
    ''' NullReferenceException.
    ''' </summary>
    Public HlpNm(,) As String                       'ヘルプのファイル名のカラムレコード
    ''' <summary>
    ''' Module members are implicitly Shared, so one value of this switch is seen by every form and
    ''' keeps its value until some code assigns it again.
    ''' </summary>
    Public sw_Gnk As Integer                        '部分係数　他ファイル読込・保存ボタン判断スイッチ


    ''' <summary>
    ''' ヘルプ用ファイル名表の設定
    ''' </summary>
    Public Sub Set_HelpName()

        ' ReDim without Preserve discards any previous table and allocates indices 0 to 8 in both
        ' dimensions, 81 slots in all. Calling Set_HelpName again therefore rebuilds the table
        ' from scratch. Every slot not assigned below stays Nothing, not an empty string.
        ReDim HlpNm(8, 8)
        ' n holds the current row. It is reassigned before each screen's block, so the rows are
        ' fixed numbers, not a running counter.
        Dim n As Integer

        '条件入力
        n = 0
        ' Row 0 fills columns 0 to 4 only. For example, HlpNm(0, 5) through HlpNm(0, 8) remain
        ' Nothing, so a caller using a tab index past the last filled column gets Nothing.
        HlpNm(n, 0) = "第１タブ（条件その１）.htm"
        HlpNm(n, 1) = "第２タブ（条件その２）.htm"
        HlpNm(n, 2) = "第３タブ（条件その３）.htm"
        HlpNm(n, 3) = "第４タブ（検討条件）.htm"
        HlpNm(n, 4) = "第５タブ（部分係数）.htm"

        '杭寸法入力
        n = 1
        ' This row fills columns 0 to 2; columns 3 to 8 of row 1 stay Nothing.
        HlpNm(n, 0) = "第１タブ（杭寸法）.htm"
        HlpNm(n, 1) = "第２タブ（補強）.htm"
        HlpNm(n, 2) = "第３タブ（腐食）.htm"

        'ブロック
        n = 2
        ' Columns 0 to 3 hold the same file name, so the first four tabs of this screen open one
        ' shared help page. Only columns 4 to 8 have pages of their own.
        HlpNm(n, 0) = "第１～４タブ（ブロック－各検討方向）.htm"
        HlpNm(n, 1) = "第１～４タブ（ブロック－各検討方向）.htm"
        HlpNm(n, 2) = "第１～４タブ（ブロック－各検討方向）.htm"
        HlpNm(n, 3) = "第１～４タブ（ブロック－各検討方向）.htm"
        HlpNm(n, 4) = "第１タブ（受梁）.htm"
        HlpNm(n, 5) = "第２タブ（ホロー桁_断面_）.htm"
        HlpNm(n, 6) = "第３タブ（ホロー桁_断面・支点部）.htm"
        HlpNm(n, 7) = "第３タブ（ホロー桁_桁長_）.htm"
        HlpNm(n, 8) = "第４タブ（橋面工）.htm"

        '土質条件
        n = 4
        ' Row 3 is never filled, so HlpNm(3, k) is Nothing for every k. These row numbers are not
        ' the TabIndex values of Disp_Msg, where soil conditions is 3 and soil properties is 4.
        HlpNm(n, 0) = "土質条件.htm"

        '外力データ
        n = 5
        ' As in row 2, columns 0 to 3 share one page and columns 4 and 5 share another. A tab
        ' index of 6 to 8 on this row yields Nothing.
        HlpNm(n, 0) = "第１～４タブ（各検討方向）.htm"
        HlpNm(n, 1) = "第１～４タブ（各検討方向）.htm"
        HlpNm(n, 2) = "第１～４タブ（各検討方向）.htm"
        HlpNm(n, 3) = "第１～４タブ（各検討方向）.htm"
        HlpNm(n, 4) = "第５～６タブ（杭外力－法線平行方向_法線直角方向）.htm"
        HlpNm(n, 5) = "第５～６タブ（杭外力－法線平行方向_法線直角方向）.htm"

        '検討模式図
        n = 6
        ' Rows 4 and 6 have a single entry, column 0, so any nonzero column on these rows yields
        ' Nothing.
        HlpNm(n, 0) = "検討模式図.htm"

        '検討条件
        n = 7
        ' Row 7 fills columns 0 to 3, one distinct page per tab.
        HlpNm(n, 0) = "第１タブ（計算条件）.htm"
        HlpNm(n, 1) = "第２タブ（支持力）.htm"
        HlpNm(n, 2) = "第３タブ（杭頭部）.htm"
        HlpNm(n, 3) = "第４タブ（その他）.htm"

        '部分係数
        n = 8
        ' Row 8 ends the table with columns 0 and 1; rows 0 to 8 are the full first dimension that
        ' the ReDim allocated.
        HlpNm(n, 0) = "第１タブ（部分係数）.htm"
        HlpNm(n, 1) = "第２タブ（使用限界）.htm"


    End Sub

    ''' <summary>
    ''' ヘルプメッセージの表示
    ''' </summary>
    ''' <param name="TabIndex">[I/ ]表示するタブのインデックス</param>
    ''' <param name="sw">[I/ ]種別判定</param>
    ''' <param name="Index">[I/ ]種別判定データのインデックス</param>
    ''' <returns>[ /O]ヘルプメッセージ</returns>
    Public Function Disp_Msg(ByVal TabIndex As Integer, ByVal sw As Integer, ByVal Index As Integer) As String

        ' Assigning to the function name sets the return value without leaving the function. A
        ' matching Case below overwrites it, so a non-matching call returns "" rather than
        ' Nothing.
        Disp_Msg = ""

        ' Any TabIndex other than 0 to 8 matches no Case and returns the
        ' empty string. sw and Index pass through unchanged, and their meaning depends on which
        ' function the tab selects.
        Select Case TabIndex
            Case 0          '条件入力
                Disp_Msg = Dsp_Msg_Khn(sw, Index)
            Case 1          '杭寸法入力
                Disp_Msg = Dsp_Msg_Kui(sw, Index)
            Case 2          'ブロック
                Disp_Msg = Dsp_Msg_Jbk(sw, Index)
            Case 3          '土質条件
                Disp_Msg = Dsp_Msg_Dst(sw, Index)
            Case 4          '土質条件－物性値
                Disp_Msg = Dsp_Msg_Dos(sw, Index)
            Case 5          '外力データ
                Disp_Msg = Dsp_Msg_Gyk(sw, Index)
            Case 6          '検討模式図
                Disp_Msg = Dsp_Msg_Msk(sw, Index)
            Case 7          '検討条件
                Disp_Msg = Dsp_Msg_Cal(sw, Index)
            Case 8          '部分係数
                Disp_Msg = Dsp_Msg_Gnk(sw, Index)
        End Select

    End Function

    ''' <summary>
    ''' ヘルプメッセージを設定
    ''' </summary>
    ''' <param name="sw">[I/ ]種別判定</param>
    ''' <param name="Index">[I/ ]種別判定データのインデックス</param>
    ''' <returns>[ /O]ヘルプメッセージ</returns>
    Private Function Dsp_Msg_Khn(ByVal sw As Integer, ByVal Index As Integer) As String

        ' The empty default covers every unhandled combination. For example, sw = 6, or sw = 0
        ' with Index = 48, returns "".
        Dsp_Msg_Khn = ""

        ' VB runs only the first Case whose test matches. sw selects a block and Index then
        ' selects the control within that block. Set_Type_Number gives 5 for a Button, and block 5
        ' here holds the texts for the file open and save buttons.
        Select Case sw
            '条件入力
            Case 0
                Select Case Index
                    Case 0                                                  'グループ
                        Dsp_Msg_Khn = "業務名称を入力します(半角60文字まで)"
                    Case 1                                                  '上部工延長
                        Dsp_Msg_Khn = "上部工の延長を入力します"
                    Case 2                                                  '上部工幅
                        Dsp_Msg_Khn = "上部工の幅を入力します"
                    Case 3
                        Dsp_Msg_Khn = "上部工天端高を入力します"
                    Case 4
                        Dsp_Msg_Khn = "上部工下端高を入力します"
                    Case 5
                        Dsp_Msg_Khn = "渡版幅を入力します（0.0 の場合、渡版はありません）"
                    ' "6 To 9" is inclusive at both ends, so Index 6, 7, 8 and 9 all give the
                    ' ground surface text. For example, Index 8 returns that same string.
                    Case 6 To 9
                        Dsp_Msg_Khn = "地表面の各諸元を入力します"
                    Case 10, 11
                        Dsp_Msg_Khn = "杭の本数を入力します"
                    Case 12 To 16
                        Dsp_Msg_Khn = "渡版の各諸元を入力します"
                    Case 17
                        Dsp_Msg_Khn = "設計潮位を入力します"
                    Case 18
                        Dsp_Msg_Khn = "鉄筋コンクリートの設計基準強度を入力します"
                    Case 19
                        Dsp_Msg_Khn = "鉄筋コンクリートのヤング係数を入力します"
                    ' The three ranges 20 to 29, 30 to 39 and 40 to 44 touch but do not overlap,
                    ' so each Index from 20 to 44 hits exactly one steel grade text. Index 45
                    ' falls through to the reinforced concrete yield strength case.
                    Case 20 To 29
                        Dsp_Msg_Khn = "桟橋に用いる鋼管杭の鋼材がSKK400の場合の部分係数を入力します"
                    Case 30 To 39
                        Dsp_Msg_Khn = "桟橋に用いる鋼管杭の鋼材がSKK490の場合の部分係数を入力します"
                    Case 40 To 44
                        Dsp_Msg_Khn = "桟橋に用いる鋼管杭の鋼材がSKK400・SKK490の混在型の場合の部分係数を入力します"
                    Case 45
                        Dsp_Msg_Khn = "鉄筋コンクリートの引張降伏強度を入力します"
                    Case 46
                        Dsp_Msg_Khn = "鉄筋コンクリートの引張強度を入力します"
                    Case 47
                        Dsp_Msg_Khn = "鉄筋コンクリートの許容応力度を入力します"

                End Select
                '桟橋全体
            Case 1
                ' Indices come in pairs that share one text. For example, 0 and 1 both return the
                ' pier type hint, and 11 to 18 share the study direction hint.
                Select Case Index
                    Case 0, 1
                        Dsp_Msg_Khn = "桟橋の種類を指定します"
                    Case 2, 3
                        Dsp_Msg_Khn = "受梁の設置方向を指定します（PC桟橋）"
                    Case 4, 5
                        Dsp_Msg_Khn = "渡版の考え方を指定します"
                    Case 6, 7
                        Dsp_Msg_Khn = "渡版を荷重と考えた場合、渡版に作用する上載荷重を桟橋に作用させるかどうかを指定します（法線直角方向のみ）"
                    Case 8 To 10
                        Dsp_Msg_Khn = "計算・検討における基準を指定します"
                    Case 11 To 18
                        Dsp_Msg_Khn = "計算する検討方向を指定します"
                End Select
                'ブロック－各検討方向
            Case 2
                ' Only 1, 2, 10 to 17, 20 and 21 are handled here. Index 0, 3 to 9, 18 and 19
                ' match nothing and return "".
                Select Case Index
                    Case 1
                        Dsp_Msg_Khn = "上部工と陸地部（または渡版）との結合条件を指定します"
                    Case 2                                                  '渡版と陸地部との結合条件
                        Dsp_Msg_Khn = "渡版と陸地部との結合条件を指定します"
                    Case 10 To 13
                        Dsp_Msg_Khn = "桟橋の計算検討箇所を指定します"
                    Case 14 To 17
                        Dsp_Msg_Khn = "計算する検討方向を指定します"
                    Case 20
                        Dsp_Msg_Khn = "部分係数を使用する種類を指定します"
                    Case 21
                        Dsp_Msg_Khn = "部分係数を使用する条件を指定します"
                End Select
                '部分係数　条件選択
            Case 3
                Select Case Index
                    ' This range is listed first but does not overlap the others, so its position
                    ' does not change any result. The remaining groups are seven indices each,
                    ' starting 10 apart: 0 to 6, 10 to 16, 20 to 26 and 30 to 36.
                    Case 80 To 83                                          '部分係数－杭の圧縮支持力に対する支持力係数Cfdの場合地震時条件
                        Dsp_Msg_Khn = "桟橋の計算検討箇所を指定します"
                    Case 0 To 6
                        Dsp_Msg_Khn = "法線直角方向１での検討する項目を指定します"
                    Case 10 To 16
                        Dsp_Msg_Khn = "法線平行方向１での検討する項目を指定します"
                    Case 20 To 26
                        Dsp_Msg_Khn = "法線直角方向２での検討する項目を指定します"
                    Case 30 To 36
                        Dsp_Msg_Khn = "法線平行方向２での検討する項目を指定します"
                End Select
                '外力データ－各検討方向
            Case 4
                ' This block reuses many texts from sw 0 and sw 1 under different numbers. For
                ' example, Index 1 here and Index 0 or 1 under sw 1 both give the pier type hint,
                ' so changing a wording means editing every copy.
                Select Case Index
                    Case 0                                                  'グループ
                        Dsp_Msg_Khn = "業務名称を入力します(半角60文字まで)"
                    Case 1                                                  '桟橋の種類
                        Dsp_Msg_Khn = "桟橋の種類を指定します"
                    Case 2                                                  '受梁の設置方向
                        Dsp_Msg_Khn = "受梁の設置方向を指定します（PC桟橋）"
                    ' Index 3 and 34 to 36 share one text even though they are not adjacent. Index
                    ' 4, 11 and 24 to 29 are not handled and return "".
                    Case 3, 34, 35, 36                                      '杭外力検討方向１～３
                        Dsp_Msg_Khn = "検討する項目の検討方向を指定します"
                    Case 5                                                  '地表面－水平方向
                        Dsp_Msg_Khn = "地表面の各諸元を入力します"
                    Case 6
                        Dsp_Msg_Khn = "杭の本数・設置位置を入力します"
                    Case 7
                        Dsp_Msg_Khn = "桟橋の計算検討箇所を指定します"
                    Case 8
                        Dsp_Msg_Khn = "渡版の考え方を指定します"
                    Case 9
                        Dsp_Msg_Khn = "渡版を荷重と考えた場合、渡版に作用する上載荷重を桟橋に作用させるかどうかを指定します（法線直角方向のみ）"
                    Case 10
                        Dsp_Msg_Khn = "渡版の各諸元を入力します"
                    Case 12
                        Dsp_Msg_Khn = "設計潮位を入力します"
                    Case 13
                        Dsp_Msg_Khn = "上部工コンクリートの設計基準強度・ヤング係数を入力します"
                    Case 14 To 16
                        Dsp_Msg_Khn = "桟橋に用いる鋼管杭の鋼材がSKK400の場合の部分係数を入力します"
                    Case 17 To 19
                        Dsp_Msg_Khn = "桟橋に用いる鋼管杭の鋼材がSKK490の場合の部分係数を入力します"
                    Case 20 To 22
                        Dsp_Msg_Khn = "桟橋に用いる鋼管杭の鋼材がSKK400・SKK490の混在型の場合の部分係数を入力します"
                    Case 23
                        Dsp_Msg_Khn = "計算・検討における基準を指定します"
                    ' The order here is 30 for parallel 1, 31 for parallel 2, 32 for perpendicular
                    ' 1 and 33 for perpendicular 2. This differs from sw 3, where 0 to 6 is
                    ' perpendicular 1 and 10 to 16 is parallel 1.
                    Case 30                                                 '杭外力検討方向１
                        Dsp_Msg_Khn = "法線平行方向１での検討する項目を指定します"
                    Case 31                                                 '杭外力検討方向２
                        Dsp_Msg_Khn = "法線平行方向２での検討する項目を指定します"
                    Case 32                                                 '杭外力検討方向３
                        Dsp_Msg_Khn = "法線直角方向１での検討する項目を指定します"
                    Case 33                                                 '杭外力検討方向４
                        Dsp_Msg_Khn = "法線直角方向２での検討する項目を指定します"
                End Select

            ' Block 5 answers only Index 24 and 25, the load and save texts for partial
            ' coefficients; any other Index returns "".
            Case 5
                Select Case Index
                    Case 24
                        Dsp_Msg_Khn = "部分係数を他のファイルから開きます"
                    Case 25
                        Dsp_Msg_Khn = "部分係数を他のファイルへ保存します"

                End Select

        End Select

    End Function

    ''' <summary>
    ''' ヘルプメッセージを設定
    ''' </summary>
    ''' <param name="sw">[I/ ]種別判定</param>
    ''' <param name="Index">[I/ ]種別判定データのインデックス</param>
    ''' <returns>[ /O]ヘルプメッセージ</returns>
    Private Function Dsp_Msg_Kui(ByVal sw As Integer, ByVal Index As Integer) As String

        ' As in the other screen functions, an unmatched sw or Index leaves the "" default. sw 2
        ' and 3 have no block here at all.
        Dsp_Msg_Kui = ""

        Select Case sw
            Case 0 '杭寸法・共通
                Select Case Index
                    ' The indices pair three apart (0 with 3, 1 with 4, 2 with 5), so two sets of
                    ' three inputs show the same three hints.
                    Case 0, 3                                                     '防食率
                        Dsp_Msg_Kui = "電気防食率を入力します"
                    Case 1, 4
                        Dsp_Msg_Kui = "電気防食有効年数を入力します"
                    Case 2, 5
                        Dsp_Msg_Kui = "耐用年数を入力します"
                End Select

            Case 1 '杭寸法・補強
                Select Case Index
                    ' Each option has two indices that share one text, for example 2 and 3 for the
                    ' frame model pile length.
                    Case 0, 1                                                     '杭頭位置
                        Dsp_Msg_Kui = "フレームモデルの杭頭位置の設定をします"
                    Case 2, 3
                        Dsp_Msg_Kui = "フレームモデルの杭長の設定をします"
                    Case 4, 5
                        Dsp_Msg_Kui = "杭に対する補強の有無を指定します"
                End Select

            ' This block gives single-index forms of the sw 1 pairs. sw 1 Index 0 or 1 and sw 4
            ' Index 0 both return the pile head text.
            Case 4 '独立ブロック
                Select Case Index
                    Case 0                                                        '杭頭位置
                        Dsp_Msg_Kui = "フレームモデルの杭頭位置の設定をします"
                    Case 1                                                        '杭長
                        Dsp_Msg_Kui = "フレームモデルの杭長の設定をします"
                    Case 2                                                        '補強の有無
                        Dsp_Msg_Kui = "杭に対する補強の有無を指定します"
                End Select

            Case 5 '複製ボタン
                Select Case Index
                    ' The copy-button indices are sparse (4, 14, 24, 25, 34, 35). Any other Index,
                    ' for example 5, returns "".
                    Case 4                                                        '杭データ抽出
                        Dsp_Msg_Kui = "選択している杭列での杭寸法データを各法線平行方向杭列の杭寸法データにコピーします"
                    Case 14                                                       '補強・補修データ抽出
                        Dsp_Msg_Kui = "選択している杭列での補強・補修データを各法線平行方向杭列の補強・補修データにコピーします"
                    Case 24, 25                                                   '腐食データ抽出
                        Dsp_Msg_Kui = "選択している杭列での腐食データを各法線平行方向杭列の腐食データにコピーします"
                    Case 34, 35                                                   '腐食データ貼付
                        Dsp_Msg_Kui = "現在表示している杭の腐食データを法線直角方向の杭の腐食データにコピーします"
                End Select
            Case 6 '編集ボタン

                ' Both texts here tell the user that double-clicking opens an edit screen.
                Select Case Index
                    Case 0                                                        '杭寸法
                        Dsp_Msg_Kui = "杭寸法に関する諸元を入力します（ダブルクリックで編集画面が表示されます）"
                    Case 1                                                        '補強・補修
                        Dsp_Msg_Kui = "鋼管杭の補強に関する諸元を入力します（ダブルクリックで編集画面が表示されます）"

                End Select

        End Select

    End Function

    ''' <summary>
    ''' ヘルプメッセージを設定
    ''' </summary>
    ''' <param name="sw">[I/ ]種別判定</param>
    ''' <param name="Index">[I/ ]種別判定データのインデックス</param>
    ''' <returns>[ /O]ヘルプメッセージ</returns>
    Private Function Dsp_Msg_Jbk(ByVal sw As Integer, ByVal Index As Integer) As String

        ' The "" default also covers sw 2 and sw 5, which have no block in this function.
        Dsp_Msg_Jbk = ""

        Select Case sw
            Case 0                                             '第１タブ
                Select Case Index
                    Case 0                                              '上部工舗装
                        Dsp_Msg_Jbk = "上部工の舗装厚を入力します"
                    Case 1                                                  '地覆単位体積重量
                        Dsp_Msg_Jbk = "地覆の単位体積重量を入力します"
                    Case 2                                                  '舗装単位体積重量
                        Dsp_Msg_Jbk = "舗装の単位体積重量を入力します"
                    Case 3 To 7                                             '受梁
                        Dsp_Msg_Jbk = "受梁の各諸元（梁長）を入力します"
                    Case 8, 9                                               '受梁（断面）
                        Dsp_Msg_Jbk = "受梁の各諸元（断面）を入力します"
                    Case 12                                                 '受梁（単位体積重量）
                        Dsp_Msg_Jbk = "受梁の単位体積重量を入力します"
                    Case 13
                        Dsp_Msg_Jbk = "ホロー桁の桁本数を入力します"
                    Case 14
                        Dsp_Msg_Jbk = "連結部の割増厚を入力します"
                    Case 15                                                 'ホロー桁単位体積重量
                        Dsp_Msg_Jbk = "ホロー桁の単位体積重量を入力します"
                    Case 16
                        Dsp_Msg_Jbk = "ホロー桁のヤング係数を入力します"
                    Case 17                                                 '充填コンクリート単位体積重量
                        Dsp_Msg_Jbk = "桁間コンクリートの単位体積重量を入力します"
                    Case 18
                        Dsp_Msg_Jbk = "桁間コンクリートのヤング係数を入力します"
                    Case 19, 20                                                 '地覆幅
                        Dsp_Msg_Jbk = "地覆の幅を入力します"
                    ' The even indices 30 to 36 give the paving thickness and the odd indices 31
                    ' to 37 give the slope. For example, 34 returns the thickness text and 35 the
                    ' slope text. 38 To 41 then covers the slab thickness.
                    Case 30, 32, 34, 36                                     '上部工－舗装厚１～４
                        Dsp_Msg_Jbk = "上部工の舗装厚を入力します"
                    Case 31, 33, 35, 37                                      '上部工－勾配１～４
                        Dsp_Msg_Jbk = "上部工の勾配を入力します"
                    Case 38 To 41                                     '上部工－床版厚１～４
                        Dsp_Msg_Jbk = "上部工の床版厚を入力します"
                    Case 50                                                         '上部工－梁幅
                        Dsp_Msg_Jbk = "上部工梁幅を入力します"
                    Case 51                                                         '上部工－梁高
                        Dsp_Msg_Jbk = "上部工梁高を入力します"

                End Select
            Case 1                                             '第２タブの受梁・地覆の断面性能注意メッセージ
                Select Case Index
                    ' Index 0 to 2 share the beam section text and 3 to 6 share the curb shape
                    ' text; Index 7 and above return "".
                    Case 0 To 2                                             '受梁断面
                        Dsp_Msg_Jbk = "受梁（水平部）の断面性能の取り方を設定します"
                    Case 3 To 6                                             '地覆形状
                        Dsp_Msg_Jbk = "地覆の形状を指定します"
                End Select
            Case 3                                     '第３タブの桁長データ設定方法,PC受梁設定方法
                Select Case Index
                    Case 0                                                      '桁長入力表示／非表示
                        Dsp_Msg_Jbk = "ホロー桁長の入力判定の表示・非表示を指定します"
                    Case 1                                                      'PC受梁設定
                        Dsp_Msg_Jbk = "受梁の設定方法を指定します"
                    Case 2                                                      'ﾎﾛｰ桁支点部寸法
                        Dsp_Msg_Jbk = "ホロー桁－支点部の寸法を設定するかどうかを指定します"
                    Case 3 To 6                                                     '床版形状…梁間隔・桁𥣈隔
                        Dsp_Msg_Jbk = "上部工梁幅を入力値または計算載荷幅にするかを指定します"
                End Select
            ' In this block, Index 0, 2 and 12 to 19 are not listed and return "". The sw 4 curb
            ' shape text uses 20 to 23, not the 3 to 6 used under sw 1.
            Case 4                                     '第４タブの上部工荷重,受梁断面性能設定,桁長...
                Select Case Index
                    Case 1                                                      '上部工
                        Dsp_Msg_Jbk = "上部工の荷重と作用位置を入力します"
                    Case 3                                                      '受梁(桁長)
                        Dsp_Msg_Jbk = "受梁の各諸元（桁長）を入力します"
                    Case 4                                                      '受梁(断面)
                        Dsp_Msg_Jbk = "受梁の各諸元（断面）を入力します"
                    Case 5                                                      '断面性能注意メッセージ
                        Dsp_Msg_Jbk = "受梁（水平部）の断面性能の取り方を設定します"
                    Case 6                                                      '受梁(重量)
                        Dsp_Msg_Jbk = "受梁の単位体積重量を入力します"
                    Case 7                                                      '鋼製斜め断面, PC 2軸断面, 鉄筋PC断面ｳｪﾌﾞ
                        Dsp_Msg_Jbk = "ホロー桁の断面形状を入力します"
                    Case 8                                       '鋼製斜め断面重量,充填ｺﾝｸﾘｰﾄだけ, 充填ｺﾝｸﾘｰﾄのみ
                        Dsp_Msg_Jbk = "ホロー桁・桁間コンクリートの単位体積重量・ヤング係数を入力します"
                    Case 9                                      '充填ｺﾝｸﾘｰﾄ, PC 3軸断面, 鋼管構成のみ
                        Dsp_Msg_Jbk = "ホロー桁の断面形状を入力します（中空部のみ）"
                    Case 10                                     '床版形状
                        Dsp_Msg_Jbk = "床版の各種諸元を指定します"
                    Case 11                                     'ホロー桁(桁長）
                        Dsp_Msg_Jbk = "ホロー桁の諸元（桁長）を入力します"
                    Case 20 To 23
                        Dsp_Msg_Jbk = "地覆の形状を指定します"
                End Select
            Case 6                                     '第4/6タブの桁長、上部工荷重（桁長データ設定有りモデル時）
                Select Case Index
                    Case 0                                                      '上部工荷重
                        Dsp_Msg_Jbk = "上部工の荷重と作用位置を入力します"
                    Case 1                                                      'ホロー桁桁長
                        Dsp_Msg_Jbk = "ホロー桁の諸元（桁長）を入力します"
                End Select
        End Select

    End Function


    ''' <summary>
    ''' ヘルプメッセージを設定
    ''' </summary>
    ''' <param name="sw">[I/ ]種別判定</param>
    ''' <param name="Index">[I/ ]種別判定データのインデックス</param>
    ''' <returns>[ /O]ヘルプメッセージ</returns>
    Private Function Dsp_Msg_Dst(ByVal sw As Integer, ByVal Index As Integer) As String

        ' There is no sw 0 block, so every sw 0 call returns "". sw 1 and sw 4 give the same three
        ' texts under different numbers: sw 1 Index 0 to 3 and sw 4 Index 0 give the driving
        ' method text.
        Dsp_Msg_Dst = ""

        Select Case sw
            Case 1 '土質条件・物性値
                Select Case Index
                    Case 0 To 3
                        Dsp_Msg_Dst = "鋼管杭の打設工法を指定します"
                    Case 4, 5
                        Dsp_Msg_Dst = "杭軸方向バネ定数に作用する係数aの考え方を指定します"
                    Case 20 To 25
                        Dsp_Msg_Dst = "中堀鋼管での打設工法を指定します"
                End Select
            Case 4 '複製ボタン
                Select Case Index
                    Case 0
                        Dsp_Msg_Dst = "鋼管杭の打設工法を指定します"
                    Case 1
                        Dsp_Msg_Dst = "中堀鋼管での打設工法を指定します"
                    Case 2
                        Dsp_Msg_Dst = "杭軸方向バネ定数に作用する係数aの考え方を指定します"
                End Select

        End Select

    End Function

    ''' <summary>
    ''' ヘルプメッセージを設定
    ''' </summary>
    ''' <param name="sw">[I/ ]種別判定</param>
    ''' <param name="Index">[I/ ]種別判定データのインデックス</param>
    ''' <returns>[ /O]ヘルプメッセージ</returns>
    Private Function Dsp_Msg_Dos(ByVal sw As Integer, ByVal Index As Integer) As String

        ' This function is reached through TabIndex 4, separate from Dsp_Msg_Dst on TabIndex 3, so
        ' its sw and Index numbering is independent of that function.
        Dsp_Msg_Dos = ""

        Select Case sw
            Case 0 '土質条件・物性値
                Select Case Index
                    Case 0                                        '数値範囲外に対する注意
                        ' The 40.0 to 80.0 range appears only in the message text; nothing in this
                        ' function checks an entered value.
                        Dsp_Msg_Dos = "通常 40.0 ～ 80.0 の値を入力します"
                    Case 1                                        '地盤反力係数の推定に用いる係数α_N
                        Dsp_Msg_Dos = "地盤反力係数の推定に用いる係数α（N値→kh値）を入力します（0.0 の場合は道路橋示方書に従う）"
                    Case 2                                        '地盤反力係数の推定に用いる係数α_E0
                        Dsp_Msg_Dos = "地盤反力係数の推定に用いる係数α（E0値→kh値）を入力します（0.0 の場合は道路橋示方書に従う）"
                    Case 3                                        'TS桟橋用
                        Dsp_Msg_Dos = "スタッドの引張応力を入力します"

                End Select
            Case 5 '複製ボタン
                Select Case Index
                    ' Index 4 and 14 follow the same units-digit-4 pattern as the copy buttons in
                    ' Dsp_Msg_Kui and Dsp_Msg_Gyk; 20 is the virtual ground surface calculation
                    ' button.
                    Case 4                                        '土層データ
                        Dsp_Msg_Dos = "選択している杭列での土層データを各法線平行方向杭列の土層データにコピーします"
                    Case 14                                       '土層データ（法線直角方向）
                        Dsp_Msg_Dos = "現在表示している杭の土層データを法線直角方向の杭の土層データにコピーします"
                    Case 20                                       '各杭の仮想地表面を算出
                        Dsp_Msg_Dos = "各杭の仮想地表面を自動的に計算します"
                End Select
        End Select

    End Function

    ''' <summary>
    ''' ヘルプメッセージを設定
    ''' </summary>
    ''' <param name="sw">[I/ ]種別判定</param>
    ''' <param name="Index">[I/ ]種別判定データのインデックス</param>
    ''' <returns>[ /O]ヘルプメッセージ</returns>
    Private Function Dsp_Msg_Gyk(ByVal sw As Integer, ByVal Index As Integer) As String

        ' This function handles the external load screens. Many blocks repeat one field for four
        ' sets whose indices are 10 apart.
        Dsp_Msg_Gyk = ""

        Select Case sw
            Case 0 '外力条件選択
                Select Case Index
                    ' Sets of four indices 10 apart share one text. For example, 0, 10, 20 and 30
                    ' all return the action length hint for concentrated loads.
                    Case 0, 10, 20, 30
                        Dsp_Msg_Gyk = "作用長さを入力します（集中荷重での地震時－慣性モーメントを作用させる場合必要です）"
                    Case 1, 11, 21, 31
                        Dsp_Msg_Gyk = "入射波高を入力します"
                    ' The 100s hold traction inputs and the 200s berthing inputs, with a second
                    ' set offset by 20. For example, 124 returns the traction eccentricity text
                    ' and 222 the per-row berthing force text.
                    Case 102, 122
                        Dsp_Msg_Gyk = "杭列当たりの牽引力を入力します"
                    Case 103, 123
                        Dsp_Msg_Gyk = "桟橋全体に作用する牽引力を入力します"
                    Case 104, 124
                        Dsp_Msg_Gyk = "桟橋全体に作用する牽引力の偏心量を入力します"
                    Case 202, 222
                        Dsp_Msg_Gyk = "杭列当たりの接岸力を入力します"
                    Case 203, 223
                        Dsp_Msg_Gyk = "桟橋全体に作用する接岸力を入力します"
                    Case 204, 224
                        Dsp_Msg_Gyk = "桟橋全体に作用する接岸力の偏心量を入力します"
                    Case 5, 15, 25, 35
                        Dsp_Msg_Gyk = "作用長さを入力します（等変分布荷重での地震時－慣性モーメントを作用させる場合に必要です）"
                End Select
            Case 1 '上部工外力入力...
                Select Case Index
                    ' Each group lists the same offsets in each decade. For example, Index 13
                    ' falls in 12 To 14 and returns the uplift formula text, while Index 19
                    ' matches nothing and returns "".
                    Case 0, 1, 10, 11, 20, 21, 30, 31
                        Dsp_Msg_Gyk = "揚圧力の考慮を指定します"
                    Case 2 To 4, 12 To 14, 22 To 24, 32 To 34
                        Dsp_Msg_Gyk = "揚圧力の計算式を指定します"
                    Case 5, 6, 15, 16, 25, 26, 35, 36
                        Dsp_Msg_Gyk = "浮力の考慮を指定します"
                    Case 7, 8, 17, 18, 27, 28, 37, 38
                        Dsp_Msg_Gyk = "揚圧力の考え方を指定します"
                    ' Within the 100s and 200s, 5 and 6 choose the approach, 7 is direct input and
                    ' 8 derives the per-row value from the block force and eccentricity. The
                    ' second set again sits 20 higher.
                    Case 105, 106, 125, 126
                        Dsp_Msg_Gyk = "牽引力の考え方を指定します"
                    Case 107, 127
                        Dsp_Msg_Gyk = "牽引力の計算式を指定します（直接入力）"
                    Case 108, 128
                        Dsp_Msg_Gyk = "牽引力の計算式を指定します（ブロック当たりの牽引力と偏心量から列単位での牽引力を算定）"
                    Case 205, 206, 225, 226
                        Dsp_Msg_Gyk = "接岸力の考え方を指定します"
                    Case 207, 227
                        Dsp_Msg_Gyk = "接岸力の計算式を指定します（直接入力）"
                    Case 208, 228
                        Dsp_Msg_Gyk = "接岸力の計算式を指定します（ブロック当たりの接岸力と偏心量から列単位での接岸力を算定）"

                End Select
            Case 2 '上部工外力入力
                Select Case Index
                    Case 0, 10, 20, 30
                        Dsp_Msg_Gyk = "各条件での上部工に作用する外力を設定します"
                    ' Only 40 and 43 give the pile load text; 41 and 42 return "".
                    Case 40, 43
                        Dsp_Msg_Gyk = "各条件での杭に作用する外力を設定します"
                End Select
            Case 3 '上部工外力入力…
                Select Case Index
                    Case 0, 10, 20, 30
                        Dsp_Msg_Gyk = "地震時に水平力による慣性モーメントを作用させるかどうかを指定します"
                    Case 1, 11, 21, 31
                        Dsp_Msg_Gyk = "浮力を作用させるかどうかを指定します"
                    Case 2, 12, 22, 32
                        Dsp_Msg_Gyk = "地震時に水平等変分布荷重による慣性モーメントを作用させるかどうかを指定します"
                End Select

            Case 4 '上部工外力入力
                Select Case Index
                    ' Block 4 answers only Index 0; every other Index returns "".
                    Case 0
                        Dsp_Msg_Gyk = "各条件での外力を設定します"
                End Select

            Case 5
                Select Case Index
                    ' The copy-button indices all end in 4 or 9. For example, 44 and 49 copy pile
                    ' loads across conditions, while 54 and 64 copy across pile rows.
                    Case 4, 14, 24, 34
                        Dsp_Msg_Gyk = "現在表示している上部工の外力データを全条件での上部工の外力データにコピーします"
                    Case 44, 49
                        Dsp_Msg_Gyk = "現在表示している条件での各杭の外力データを全条件での各杭の外力データにコピーします"
                    Case 54, 64
                        Dsp_Msg_Gyk = "選択している杭列での外力データを各法線平行方向杭列の外力データにコピーします"
                    Case 59, 69
                        Dsp_Msg_Gyk = "現在表示している杭の外力データを法線直角方向の杭外力データにコピーします"
                End Select

        End Select

    End Function


    ''' <summary>
    ''' ヘルプメッセージを設定
    ''' </summary>
    ''' <param name="sw">[I/ ]種別判定</param>
    ''' <param name="Index">[I/ ]種別判定データのインデックス</param>
    ''' <returns>[ /O]ヘルプメッセージ</returns>
    Private Function Dsp_Msg_Msk(ByVal sw As Integer, ByVal Index As Integer) As String

        ' Only sw 1 produces text here. sw 0 and 2 to 5 match a Case with no statements, so the ""
        ' default is returned.
        Dsp_Msg_Msk = ""

        Select Case sw
            Case 1
                Select Case Index
                    Case 0, 1
                        Dsp_Msg_Msk = "検討模式図に描画する方向を指定します"
                    Case 2
                        Dsp_Msg_Msk = "検討模式図の拡大を指定します"
                    Case 3
                        Dsp_Msg_Msk = "検討模式図の縮小を指定します"
                End Select
            Case 0

            Case 2

            Case 3

            Case 4

            Case 5

        End Select

    End Function


    ''' <summary>
    ''' ヘルプメッセージを設定
    ''' </summary>
    ''' <param name="sw">[I/ ]種別判定</param>
    ''' <param name="Index">[I/ ]種別判定データのインデックス</param>
    ''' <returns>[ /O]ヘルプメッセージ</returns>
    Private Function Dsp_Msg_Cal(ByVal sw As Integer, ByVal Index As Integer) As String

        ' The "" default covers Index 0 under sw 0 and every sw above 4.
        Dsp_Msg_Cal = ""

        Select Case sw
            Case 0
                Select Case Index
                    Case 1
                        Dsp_Msg_Cal = "水の単位体積重量を入力します"
                    Case 2
                        Dsp_Msg_Cal = "入射波高を入力します"
                    Case 3 To 6
                        Dsp_Msg_Cal = "部材係数を入力します"
                    Case 7
                        Dsp_Msg_Cal = "設計震度を入力します"
                    Case 8
                        Dsp_Msg_Cal = "地域別震度を入力します"
                    Case 9
                        Dsp_Msg_Cal = "地盤種別係数を入力します"
                    Case 10
                        Dsp_Msg_Cal = "重要度係数を入力します"
                    Case 11
                        Dsp_Msg_Cal = "無筋コンクリートの支圧強度の上限値を入力します"
                End Select
            Case 1 '支持力(2.支持力計算をするか？)
                Select Case Index
                    ' From Index 3 on, each option uses an adjacent pair. Index 35 and 36 are not
                    ' listed, so they return "" between the 33/34 and 37/38 pairs.
                    Case 0 To 2                                                                         '鋼管杭の先端支持
                        Dsp_Msg_Cal = "鋼管杭の先端支持条件を指定します"
                    Case 3, 4
                        Dsp_Msg_Cal = "フレーム計算に用いる杭鋼材の断面諸元を指定します"
                    Case 5, 6
                        Dsp_Msg_Cal = "杭自重の考慮を指定します"
                    Case 7, 8
                        Dsp_Msg_Cal = "仮想固定点を設定するかどうかを指定します"
                    Case 9, 10
                        Dsp_Msg_Cal = "仮想固定点以降の土層での地盤反力係数に関して傾斜角の補正を行うかどうかを指定します"
                    Case 11, 12
                        Dsp_Msg_Cal = "杭応力の照査方法を指定します"
                    Case 13, 14
                        Dsp_Msg_Cal = "座屈長計算方法を指定します"
                    Case 15, 16
                        Dsp_Msg_Cal = "根入れ長の検討方法を指定します"
                    Case 17, 18
                        Dsp_Msg_Cal = "桁丸めの計算方法を指定します"
                    Case 19, 20
                        Dsp_Msg_Cal = "検討条件の名称の変更を指定します"
                    Case 21, 22
                        Dsp_Msg_Cal = "上部工内の杭頭部を水平にカットするかどうかを指定します"
                    Case 23, 24
                        Dsp_Msg_Cal = "押込み時での杭自重の算定方法を指定します"
                    Case 25, 26
                        Dsp_Msg_Cal = "引抜き時での杭自重の算定方法を指定します"
                    Case 27, 28
                        Dsp_Msg_Cal = "打込鋼管での杭先端N値の設定方法を指定します"
                    Case 29, 30
                        Dsp_Msg_Cal = "負の周面摩擦の検討するか指定します"
                    Case 31, 32
                        Dsp_Msg_Cal = "応力照査に用いる杭鋼材の断面諸元を指定します"
                    Case 33, 34
                        Dsp_Msg_Cal = "照査に用いる埋め込み長の考え方を指定します"
                    Case 37, 38
                        Dsp_Msg_Cal = "設計震度の設定方法を指定します"
                    Case 39, 40
                        Dsp_Msg_Cal = "コンクリート支圧強度の設定方法を指定します"
                End Select
            Case 2
                ' sw 2 ignores Index, so every Index returns the pile head direction text.
                Dsp_Msg_Cal = "杭頭部の検討方向を指定します"
            Case 3
                Select Case Index
                    Case 0
                        Dsp_Msg_Cal = "杭頭部の結合計算で一方向のみで検討する場合にチェックします"
                    ' Index 0 is the single-direction checkbox and 1 to 4 are the study item
                    ' checkboxes; Index 5 and above return "".
                    Case 1 To 4
                        Dsp_Msg_Cal = "杭頭部の結合計算を行う検討項目をチェックします"
                End Select
            Case 4 '支持力(2.支持力計算をするか？)
                ' This block has single-index forms of the sw 1 pairs, in a different order. For
                ' example, sw 1 Index 31 or 32 and sw 4 Index 7 both return the stress-check
                ' section text. Index 0, 11, 12, 16 and 21 return "".
                Select Case Index
                    Case 1                                                                         '鋼管杭の先端支持
                        Dsp_Msg_Cal = "鋼管杭の先端支持条件を指定します"
                    Case 2
                        Dsp_Msg_Cal = "フレーム計算に用いる杭鋼材の断面諸元を指定します"
                    Case 3
                        Dsp_Msg_Cal = "杭自重の考慮を指定します"
                    Case 4
                        Dsp_Msg_Cal = "仮想固定点を設定するかどうかを指定します"
                    Case 5
                        Dsp_Msg_Cal = "仮想固定点以降の土層での地盤反力係数に関して傾斜角の補正を行うかどうかを指定します"
                    Case 6
                        Dsp_Msg_Cal = "杭応力の照査方法を指定します"
                    Case 7
                        Dsp_Msg_Cal = "応力照査に用いる杭鋼材の断面諸元を指定します"
                    Case 8
                        Dsp_Msg_Cal = "座屈長計算方法を指定します"
                    Case 9
                        Dsp_Msg_Cal = "根入れ長の検討方法を指定します"
                    Case 10
                        Dsp_Msg_Cal = "負の周面摩擦の検討を行するか指定します"
                    Case 13
                        Dsp_Msg_Cal = "押込み時での杭自重の算定方法を指定します"
                    Case 14
                        Dsp_Msg_Cal = "引抜き時での杭自重の算定方法を指定します"
                    Case 15
                        Dsp_Msg_Cal = "打込鋼管での杭先端N値の設定方法を指定します"

                    Case 17
                        Dsp_Msg_Cal = "上部工内の杭頭部を水平にカットするかどうかを指定します"
                    Case 18
                        Dsp_Msg_Cal = "桁丸めの計算方法を指定します"
                    Case 19
                        Dsp_Msg_Cal = "検討条件の名称の変更を指定します"

                    Case 20
                        Dsp_Msg_Cal = "照査に用いる埋め込み長の考え方を指定します"
                    Case 22
                        Dsp_Msg_Cal = "設計震度の設定方法を指定します"

                End Select
        End Select

    End Function

    ''' <summary>
    ''' ヘルプメッセージを設定
    ''' </summary>
    ''' <param name="sw">[I/ ]種別判定</param>
    ''' <param name="Index">[I/ ]種別判定データのインデックス</param>
    ''' <returns>[ /O]ヘルプメッセージ</returns>
    Private Function Dsp_Msg_Gnk(ByVal sw As Integer, ByVal Index As Integer) As String

        ' This function handles the partial coefficient screen, reached through TabIndex 8.
        Dsp_Msg_Gnk = ""

        Select Case sw
            Case 0
                Select Case Index
                    ' Thirty indices share the load factor text. The ranges 0 to 29, 30 to 37, 38
                    ' to 41 and 42 to 47 are disjoint, and Index 48 and 49 return "".
                    Case 0 To 29                                        '荷重係数
                        Dsp_Msg_Gnk = "荷重係数を入力します"
                    Case 30 To 37
                        Dsp_Msg_Gnk = "部材係数を入力します"
                    Case 38 To 41
                        Dsp_Msg_Gnk = "材料係数を入力します"
                    Case 42 To 47
                        Dsp_Msg_Gnk = "構造物係数を入力します"
                    Case 50                                                  '乾燥又はクリープによるひび割れを考慮する係数
                        Dsp_Msg_Gnk = "コンクリートの乾燥収縮及びクリープによるひび割れを考慮するための係数を入力します"
                    Case 51                                                  '許容ひび割れ幅の係数
                        Dsp_Msg_Gnk = "許容ひび割れ幅の係数を入力します"
                    Case 52                                                  '純断面における鉄筋応力度の制限値
                        Dsp_Msg_Gnk = "鉄筋応力度増加量の制限値を入力します"
                    Case 53                                                  '変動荷重の頻度の影響を考慮する係数
                        Dsp_Msg_Gnk = "変動荷重の頻度の影響を考慮する係数を入力します"
                    Case 54                                                  '水セメント比
                        Dsp_Msg_Gnk = "水セメント比を入力します"
                    Case 55                                                  '中性化深さの設計用値のばらつきを考慮した部分係数
                        Dsp_Msg_Gnk = "中性化深さの設計用値のばらつきを考慮した部分係数を入力します"
                    Case 56                                                  '環境作用の程度を表す係数
                        Dsp_Msg_Gnk = "環境作用の程度を表す係数を入力します"
                    Case 57                                                  '中性化速度係数の予測値の精度に関する安全係数
                        Dsp_Msg_Gnk = "コンクリートの中性化速度係数の予測値の精度に関する安全係数を入力します"
                    Case 58                                                  'かぶりの特性値
                        Dsp_Msg_Gnk = "かぶりの設計値を入力します"
                    Case 59                                                  '中性化残り
                        Dsp_Msg_Gnk = "中性化残りを入力します"
                    Case 60                                                  '鉄筋腐食発生限界濃度
                        Dsp_Msg_Gnk = "鉄筋腐食発生限界濃度を入力します"
                    Case 61                                                  '表面塩化物イオン濃度
                        Dsp_Msg_Gnk = "表面塩化物イオン濃度を入力します"
                    Case 62                                                  '鉄筋コンクリート構造部材中における塩化物イオンの移動に及ぼすひび割れの影響を表す定数
                        Dsp_Msg_Gnk = "コンクリート中の塩化物イオンの移動に及ぼすひび割れの影響を表す定数を入力します"
                    Case 63                                                  '含有塩化物イオンによる鉄筋腐食に対する拡散係数の特性値
                        Dsp_Msg_Gnk = "コンクリートの塩化物イオンに対する拡散係数の特性値を入力します"
                    Case 64                                                  'コンクリートの塩化物イオン濃度に対する拡散係数を算定するための換算係数
                        Dsp_Msg_Gnk = "コンクリートの塩化物イオン濃度に対する拡散係数を算定するための換算係数を入力します"
                    Case 65                                                  '拡散係数の特性値の推定精度による安全係数
                        Dsp_Msg_Gnk = "コンクリートの拡散係数の予測値の精度に関する安全係数を入力します"
                    Case 66                                                  '鋼材位置における塩化物イオン濃度の設計用値のばらつきを考慮した安全係数
                        Dsp_Msg_Gnk = "鋼材位置における塩化物イオン濃度の設計用値のばらつきを考慮した安全係数を入力します"
                End Select
            Case 1
                Select Case Index
                    ' Each option uses an adjacent pair of indices sharing one text; Index 10 and
                    ' above return "".
                    Case 0, 1
                        Dsp_Msg_Gnk = "かぶりの設定方法を指定します"
                    Case 2, 3
                        Dsp_Msg_Gnk = "塩化物イオン濃度の照査方法を指定します"
                    Case 4, 5
                        Dsp_Msg_Gnk = "塩化物イオンの拡散係数 Ddの算定方法を指定します"
                    Case 6, 7
                        Dsp_Msg_Gnk = "使用するコンクリートの種類を指定します"
                    Case 8, 9
                        Dsp_Msg_Gnk = "コンクリートの塩化物イオンに対する拡散係数の特性値 Dkの算定の指定及び諸元を入力します"
                End Select
            Case 4
                Select Case Index
                    Case 0                                        '荷重係数
                        Dsp_Msg_Gnk = "荷重係数を入力します"
                    Case 1                                        '部材係数
                        Dsp_Msg_Gnk = "部材係数を入力します"
                    Case 2                                        '構造物係数
                        Dsp_Msg_Gnk = "構造物係数を入力します"
                    Case 3                                        '材料係数
                        Dsp_Msg_Gnk = "材料係数を入力します"
                    Case 11
                        Dsp_Msg_Gnk = "かぶりの設定方法を指定します"
                    Case 21
                        Dsp_Msg_Gnk = "塩化物イオン濃度の照査方法を指定します"
                    Case 24
                        Dsp_Msg_Gnk = "塩化物イオンの拡散係数 Ddの算定方法を指定します"
                    Case 25
                        Dsp_Msg_Gnk = "使用するコンクリートの種類を指定します"
                    ' 22 and 23 match this Case but run no statement, so they return "", the same
                    ' as an Index that matches nothing.
                    Case 22, 23
                End Select
        End Select

    End Function

    ''' <summary>
    ''' コントロールの名称から決定キーとなるデータを決定する。
    ''' </summary>
    ''' <param name="sender">[I/ ] 各コントロールデータ</param>
    ''' <returns>[ /O] 入力種別</returns>
    Public Function Set_Type_Number(ByVal sender As Object) As Integer

        ' The default 0 is the same code as TextBox. Any other type, including Nothing (TypeOf on
        ' Nothing is False), is indistinguishable from a TextBox in the result.
        Set_Type_Number = 0

        ' TypeOf also matches derived types, and the first branch that matches wins, so a TextBox
        ' subclass gets 0. RadioButton and CheckBox derive from ButtonBase, not Button, so the
        ' Button branch does not catch them.
        If TypeOf (sender) Is System.Windows.Forms.TextBox Then '入力種別（TextBox系）
            Set_Type_Number = 0
        ElseIf TypeOf (sender) Is System.Windows.Forms.RadioButton Then '入力種別（RadioButton系）
            Set_Type_Number = 1
        ElseIf TypeOf (sender) Is System.Windows.Forms.ComboBox Then '入力種別（ComboBox系）
            Set_Type_Number = 2
        ElseIf TypeOf (sender) Is System.Windows.Forms.CheckBox Then '入力種別（CheckBox系）
            Set_Type_Number = 3
        ElseIf TypeOf (sender) Is System.Windows.Forms.GroupBox Then '入力種別（GroupBox系）
            Set_Type_Number = 4
        ElseIf TypeOf (sender) Is System.Windows.Forms.Button Then '入力種別（Button系）
            Set_Type_Number = 5
        ElseIf TypeOf (sender) Is AEC_GRID Then '入力種別（AEC_GRID系）
            Set_Type_Number = 6
        End If


    End Function

End Module
