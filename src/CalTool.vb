Option Strict Off
Option Explicit On

''' <summary>
''' 直線どうしの交点計算。地表面計算（杭軸線と地盤面の交点）が使う。
''' </summary>
Module CalTool

    ''' <summary>CalNode が 1 を返したときの交点の x。それ以外では前の値のまま。</summary>
    Public NodeX As Double
    ''' <summary>CalNode が 1 を返したときの交点の y。それ以外では前の値のまま。</summary>
    Public NodeY As Double

    '********************************************************
    '　機能： ２直線 y = a1・x + b1 と y = a2・x + b2 の交点
    '　引数： a1,b1 : 直線１の勾配と切片
    '　　　： a2,b2 : 直線２の勾配と切片
    '　　　： xmin,xmax : 交点を求める x の範囲（両端を含む。大小は問わない）
    '　返送：  1 : 範囲内に交点あり（NodeX, NodeY に設定）
    '　　　：  0 : 交点が範囲外
    '　　　： -1 : 平行（交点なし）
    '********************************************************
    Public Function CalNode(ByVal a1 As Double, ByVal b1 As Double, _
                            ByVal a2 As Double, ByVal b2 As Double, _
                            ByVal xmin As Double, ByVal xmax As Double) As Integer
        Dim x As Double
        Dim x0 As Double, x1 As Double
        Const EPS As Double = 0.000000001

        If Math.Abs(a1 - a2) < EPS Then Return -1

        x = (b2 - b1) / (a1 - a2)
        x0 = Math.Min(xmin, xmax)
        x1 = Math.Max(xmin, xmax)
        If x < x0 - EPS Or x > x1 + EPS Then Return 0

        NodeX = x
        NodeY = a1 * x + b1
        Return 1
    End Function

End Module
