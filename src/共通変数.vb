' Holds the program's shared state as public module fields, so routines pass values by assigning
' these fields rather than through parameters. The groups cover date and time pieces, file and
' folder paths, every intermediate of tokyo_to_wgs84, degree/minute/second pieces,
' point-registration and output fields, and the route's waypoints and destination. Because the
' fields are global, a routine that reads one depends on an earlier routine having set it. For
' example, tokyo_to_wgs84 reads w_緯度tokyo and w_経度tokyo and writes w_緯度 and w_経度.
Option Explicit On
Imports System.Data.Odbc
Imports System.Math

Module 共通変数

    Public w_yyyy As String
    Public w_mm As String
    Public w_dd As String
    Public w_hh As String
    Public w_time As String
    Public w_hour As String
    Public w_min As String
    Public w_ss As String
    Public w_yyyymmdd As String
    Public w_現在日付 As String
    Public ctrl As String
    Public ret As Integer
    Public err_sw As String
    Public counter As Integer
    Public rec_count As Integer
    Public sd_out As String
    Public buffer As String
    ''' <summary>
    ''' Declared without a type, so it holds an Object.
    ''' </summary>
    Public file_path
    Public fileName As String
    Public del_file_dir As String
    Public w_latest_path As String
    Public w_len As Integer
    Public w_pos As Integer
    Public w_suu As Integer
    Public w_moji As String
    'wgs84変換用
    Public pai As Decimal
    Public a84 As Decimal
    Public f84 As Decimal
    Public b84 As Decimal
    Public x_84 As Decimal
    Public y_84 As Decimal
    Public z_84 As Decimal
    Public e2 As Decimal
    Public N As Decimal
    Public a_tokyo As Decimal
    Public f_tokyo As Decimal
    Public b_tokyo As Decimal
    Public x_tokyo As Decimal
    Public y_tokyo As Decimal
    Public z_tokyo As Decimal
    Public alt As Decimal
    Public P As Decimal
    Public ee2 As Decimal
    Public Edash2 As Decimal
    Public Th As Decimal
    Public B As Decimal
    Public B_bunbo As Decimal
    Public B_bunshi As Decimal
    Public L As Decimal
    ''' <summary>
    ''' These are Strings, so the Decimal degrees produced by tokyo_to_wgs84 become text when
    ''' assigned here.
    ''' </summary>
    Public w_緯度 As String
    Public w_経度 As String
    Public w_緯度ミリ As Decimal
    Public w_経度ミリ As Decimal
    ''' <summary>
    ''' Inputs to tokyo_to_wgs84 in decimal degrees; the _rad fields below receive their radian
    ''' forms.
    ''' </summary>
    Public w_緯度tokyo As Decimal
    Public w_経度tokyo As Decimal
    Public w_緯度tokyo_rad As Decimal
    Public w_経度tokyo_rad As Decimal
    Public w_緯度wgs84 As Decimal
    Public w_経度wgs84 As Decimal
    Public w_緯度84_rad As Decimal
    Public w_経度84_rad As Decimal
    Public w_緯度経度 As Decimal

    Public w_度 As Integer
    Public w_分 As Decimal
    Public w_秒 As Decimal
    Public w_ミリ As Integer
    Public w_度分秒 As String
    Public w_input As Decimal
    Public w_緯度経度秒 As Decimal
    Public w_work As Decimal
    Public w_amari As Decimal
    Public w_do As Decimal
    Public w_fun As Decimal
    Public w_byo As Decimal
    Public w_mapfan緯度 As String
    Public w_mapfan経度 As String
    Public w_mapfan度 As String
    Public w_mapfan分 As String
    Public w_mapfan秒 As String
    Public w_mapfanミリ As String
    Public w_google緯度経度 As String
    Public w_google緯度 As String
    Public w_google経度 As String
    Public w_google度 As String
    Public w_google分 As String
    Public w_google秒 As String
    Public w_地点名 As String
    Public w_メモ As String
    Public w_tel As String
    Public w_telメモ As String
    Public w_住所 As String
    Public w_進入角 As Integer

    '地点登録
    Public ex_カテゴリ名 As String
    Public ex_識別用 As String
    Public ex_スポット名 As String
    Public ex_tel As String
    Public ex_メモ As String
    Public ex_住所 As String
    Public ex_緯度 As String
    Public ex_経度 As String

    Public ex_フォルダ名 As String
    Public ex_経由地数 As Integer

    'Gorilla出力
    Public ob_カテゴリ名 As String
    Public ob_識別用 As String
    Public ob_道路名 As String
    Public ob_方向 As String
    Public ob_地点名 As String
    Public ob_タイプ As String
    Public ob_進入角 As String
    Public ob_道路種別 As String
    Public ob_緯度 As String
    Public ob_経度 As String

    Public w_ディレクトリ名 As String
    Public w_ファイル名 As String

    Public w_出力先ディレクトリ As String
    Public w_出力ファイル名 As String
    Public w_ファイル選択 As Boolean

    Public i_max As Integer


    ''' <summary>
    ''' Untyped arrays with inclusive upper bounds, indexed from 0: spot has 1001 rows of 7 elements
    ''' and orbis 1001 rows of 10.
    ''' </summary>
    Public spot(1000, 6)
    Public orbis(1000, 9)

    'ルート登録用
    Public 登録地点_array(1000, 5) As String    ' 登録地点データの2次元配列　0スタート

    Public 登録地点_lastix As Integer         'REDIM等へ使用


    ''' <summary>
    ''' Five fixed waypoint slots plus a destination, each holding a name with latitude and
    ''' longitude strings.
    ''' </summary>
    Public w_経由地1 As String
    Public w_経由地1緯度 As String
    Public w_経由地1経度 As String

    Public w_経由地2 As String
    Public w_経由地2緯度 As String
    Public w_経由地2経度 As String

    Public w_経由地3 As String
    Public w_経由地3緯度 As String
    Public w_経由地3経度 As String

    Public w_経由地4 As String
    Public w_経由地4緯度 As String
    Public w_経由地4経度 As String

    Public w_経由地5 As String
    Public w_経由地5緯度 As String
    Public w_経由地5経度 As String

    Public w_目的地 As String
    Public w_目的地緯度 As String
    Public w_目的地経度 As String

    ''' <summary>
    ''' One dialog instance is created when the module is first used and is shared by every caller.
    ''' </summary>
    Public SaveFileDialog1 As New SaveFileDialog

End Module
