' Converts a Tokyo-datum latitude/longitude to WGS84 and provides small helpers for road-name
' brackets, XML text and CSV line counts. tokyo_to_wgs84 takes no arguments. It reads degrees from
' w_緯度tokyo and w_経度tokyo, keeps every intermediate in the shared 共通変数 fields, and leaves the
' result in w_緯度 and w_経度, so callers must set the inputs first. The conversion goes from geodetic
' coordinates to geocentric XYZ on the Tokyo ellipsoid, applies a fixed XYZ shift, then converts
' XYZ back to geodetic on WGS84.
Option Explicit On
Imports System.IO

Module 共通処理
    Public Sub tokyo_to_wgs84()


        '■■緯度経度[度形式]→[ラジアン形式]■■
        pai = Math.PI
        w_緯度tokyo_rad = (pai / 180) * w_緯度tokyo
        w_経度tokyo_rad = (pai / 180) * w_経度tokyo

        '■■tokyo → wgs84■■
        alt = 1
        'パラメータ
        a_tokyo = 6377397.155   '旧日本測地系のパラメータ　赤道半径
        f_tokyo = 1 / 299.152813  '旧日本測地系のパラメータ

        a84 = 6378137       'wgs84系のパラメータ　赤道半径
        f84 = 1 / 298.257223563   'wgs84系のパラメータ　扁平率
        '他パラメータ
        b84 = a84 * (1 - f84)    'WGS84系のパラメータ　極半径

        '■■tokyo測地系のxyz座標算出■■
        e2 = f_tokyo * (2 - f_tokyo)
        N = a_tokyo / Math.Sqrt(1.0# - e2 * (Math.Sin(w_緯度tokyo_rad) * Math.Sin(w_緯度tokyo_rad)))
        x_tokyo = (N + alt) * Math.Cos(w_緯度tokyo_rad) * Math.Cos(w_経度tokyo_rad)
        y_tokyo = (N + alt) * Math.Cos(w_緯度tokyo_rad) * Math.Sin(w_経度tokyo_rad)
        z_tokyo = (N * (1 - e2) + alt) * Math.Sin(w_緯度tokyo_rad)

        '■■tokyo測地系のxyz座標をwgs84変換■■
        x_84 = x_tokyo - 146.414
        y_84 = y_tokyo + 507.337
        z_84 = z_tokyo + 680.507

        '■■wgs84変換後の緯度経度[ラジアン形式]■■
        P = Math.Sqrt((x_84 * x_84) + (y_84 * y_84))
        ' Th is the auxiliary angle for the one-step closed-form inversion of XYZ to latitude used
        ' by B_bunshi and B_bunbo.
        Th = Math.Atan((z_84 * a84) / (P * b84))

        'e(第一離心率)とe'(第二離心率)
        ee2 = ((a84 * a84) - (b84 * b84)) / (a84 * a84)
        Edash2 = ((a84 * a84) - (b84 * b84)) / (b84 * b84)

        B_bunbo = P - (ee2 * a84 * (Math.Cos(Th) * Math.Cos(Th) * Math.Cos(Th)))
        B_bunshi = z_84 + (Edash2 * b84) * (Math.Sin(Th) * Math.Sin(Th) * Math.Sin(Th))

        B = Math.Atan(B_bunshi / B_bunbo)
        ' Atan of y/x only spans -90 to 90 degrees. In Japan x is negative and y positive, so
        ' 139.7° east comes out as -40.3, and the step below adds 180 to give 139.7.
        L = Math.Atan(y_84 / x_84)
        '******緯度経度[度形式]**********
        w_緯度wgs84 = B * (180 / pai)
        w_経度wgs84 = L * (180 / pai)
        If w_経度wgs84 < 0 Then
            w_経度wgs84 = 180 + w_経度wgs84
        End If
        w_緯度 = w_緯度wgs84
        w_経度 = w_経度wgs84


    End Sub
    ''' <summary>
    ''' Narrows the text first so full-width brackets also count, then returns "有り" only when both
    ''' "(" and ")" occur.
    ''' </summary>
    Public Function 方向有無(ByVal wk_道路 As String) As String
        Dim w_閉じ括弧 As Integer = 0
        Dim w_開き括弧 As Integer = 0
        Dim r_方向 As String = ""


        '文字列を変換（半角変換）
        wk_道路 = StrConv(wk_道路, vbNarrow)

        w_開き括弧 = wk_道路.IndexOf("(")


        w_閉じ括弧 = wk_道路.IndexOf(")")


        If w_開き括弧 >= 0 And w_閉じ括弧 >= 0 Then

            r_方向 = "有り"

        Else

            r_方向 = "無し"

        End If

        Return r_方向
    End Function
    ''' <summary>
    ''' Returns the text between the first "(" and the first ")", so "国道1号(上り)" gives "上り". Unlike
    ''' 方向有無 it does not narrow the text, so only half-width brackets are found.
    ''' </summary>
    Public Function 方向(ByVal wk_道路 As String) As String
        Dim w_閉じ括弧 As Integer = 0
        Dim w_開き括弧 As Integer = 0
        Dim r_長さ As Integer = 0
        Dim r_方向 As String = ""


        w_開き括弧 = wk_道路.IndexOf("(")

        w_閉じ括弧 = wk_道路.IndexOf(")")

        If w_開き括弧 >= 0 And w_閉じ括弧 >= 0 Then

            r_長さ = w_閉じ括弧 - w_開き括弧 - 1

            r_方向 = wk_道路.Substring(w_開き括弧 + 1, r_長さ)

        Else

            r_方向 = "無し"

        End If

        Return r_方向
    End Function

    ''' <summary>
    ''' Writes &amp;, &lt; and &gt; as entity references, so names and memos keep the .poi and route
    ''' files well-formed XML.
    ''' </summary>
    Public Function XML文字(ByVal wk_文字 As String) As String
        ' Appending "" turns Nothing into an empty string. & is replaced first so the ampersands
        ' of the new entities are not escaped again.
        Return (wk_文字 & "").Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;")
    End Function

    ''' <summary>
    ''' Counts lines by reading until Peek reports the end of the stream; an empty file gives 0.
    ''' </summary>
    Public Function csvファイル件数(ByVal filePath As String) As Decimal

        Dim cnt As Decimal

        '参照設定　System.IO

        Dim r As StreamReader = New StreamReader(filePath)

        '1行ずつ読み込んで件数を数える
        While r.Peek() >= 0
            r.ReadLine()
            cnt = cnt + 1
        End While

        'ファイルを閉じる
        r.Close()

        Return cnt

    End Function
End Module
