' Turns short code strings from corporate registration records into Japanese display labels, and
' sets fixed Japanese header texts on a DataGridView. Each lookup function is a plain Select Case
' on the code string and holds no state. Header_ReName is separate from the lookups and only
' renames columns by position. The public fields are module-wide values, and UniqID is read from
' the application settings.
Imports System.Web
Module Module1
    Public Application_ID As String = "YOUR_APPLICATION_ID"
    ''' <summary>
    ''' The value is read once from My.Settings when the module first initializes, so later setting
    ''' changes are not seen here.
    ''' </summary>
    Public UniqID As Integer = My.Settings.Uniq_ID
    Public S_Count As Integer
    ''' <summary>
    ''' 処理区分コードを与えると処理区分を返す
    ''' </summary>
    ''' <param name="Number">処理区分コード</param>
    Public Function SyoriKubun(Number As String)
        ' The match is on the exact string, so "1" does not match "01". Because the function has
        ' no As clause, it returns Object.
        Select Case Number
            Case "01"
                Return "新規"
            Case "11"
                Return "商号又は名称の変更"
            Case "12"
                Return "国内所在地の変更"
            Case "13"
                Return "国外所在地の変更"
            Case "21"
                Return "登記記録の閉鎖等"
            Case "22"
                Return "登記記録の復活等"
            Case "71"
                Return "吸収合併"
            Case "72"
                Return "吸収合併無効"
            Case "81"
                Return "商号の登記の抹消"
            Case "99"
                Return "削除"
        End Select
        ' Any unmatched code falls through to the empty string, including Nothing, which VB
        ' compares as equal to "".
        Return ""
    End Function
    ''' <summary>
    ''' 法人種別コードを与えると法人種別を返す
    ''' </summary>
    ''' <param name="Number">法人種別コード</param>
    Public Function HoujinSyubetsu(Number As String)
        ' The codes are three-digit strings. For example, "301" returns 株式会社, while "300" has no
        ' case and returns "".
        Select Case Number
            Case "101"
                Return "国の機関"
            Case "201"
                Return "地方公共団体"
            Case "301"
                Return "株式会社"
            Case "302"
                Return "有限会社"
            Case "303"
                Return "合名会社"
            Case "304"
                Return "合資会社"
            Case "305"
                Return "合同会社"
            Case "399"
                Return "その他の設立登記法人"
            Case "401"
                Return "外国会社等"
            Case "499"
                Return "その他"
        End Select
        Return ""

    End Function
    ''' <summary>
    ''' 登記記録の閉鎖等の事由コードを与えると登記記録の閉鎖等の事由を返す
    ''' </summary>
    ''' <param name="Number">登記記録の閉鎖等の事由コード</param>
    Public Function Toukikiroku(Number As String)
        ' These codes reuse the values "01", "11" and "21" from SyoriKubun with different
        ' meanings, so the caller must pick the function that matches the field.
        Select Case Number
            Case "01"
                Return "清算の結了"
            Case "11"
                Return "合併による解散等"
            Case "21"
                Return "登記官による閉鎖"
            Case "31"
                Return "その他の清算の結了等"
        End Select
        Return ""
    End Function
    Public Function SaishinRireki(Number As String)
        Select Case Number
            Case "0"
                Return "過去情報"
            Case "1"
                Return "最新情報"
            ' Unlike the other lookups, an unknown or empty value here returns a label rather than
            ' "".
            Case Else
                Return "最新履歴取得不可"
        End Select
    End Function
    ''' <summary>
    ''' This expects at least 29 columns in this fixed order. With fewer, Columns(index) throws
    ''' ArgumentOutOfRangeException partway through, leaving the earlier headers already renamed.
    ''' Only header text changes, not cell data.
    ''' </summary>
    Public Sub Header_ReName(Target_DataGridView As DataGridView)
        Target_DataGridView.Columns(0).HeaderText = "一連番号"
        Target_DataGridView.Columns(1).HeaderText = "法人番号"
        Target_DataGridView.Columns(2).HeaderText = "処理区分"
        Target_DataGridView.Columns(3).HeaderText = "訂正区分"
        Target_DataGridView.Columns(4).HeaderText = "更新年月日"
        Target_DataGridView.Columns(5).HeaderText = "変更年月日"
        Target_DataGridView.Columns(6).HeaderText = "商号又は名称"
        Target_DataGridView.Columns(7).HeaderText = "商号又は名称イメージID"
        Target_DataGridView.Columns(8).HeaderText = "法人種別"
        Target_DataGridView.Columns(9).HeaderText = "所在地（都道府県）"
        Target_DataGridView.Columns(10).HeaderText = "所在地（市町村）"
        Target_DataGridView.Columns(11).HeaderText = "所在地（丁目番地）"
        Target_DataGridView.Columns(12).HeaderText = "国内所在地イメージID"
        Target_DataGridView.Columns(13).HeaderText = "都道府県コード"
        Target_DataGridView.Columns(14).HeaderText = "市町村コード"
        Target_DataGridView.Columns(15).HeaderText = "郵便番号"
        Target_DataGridView.Columns(16).HeaderText = "国外所在地"
        Target_DataGridView.Columns(17).HeaderText = "国外所在地イメージID"
        Target_DataGridView.Columns(18).HeaderText = "登記記録の閉鎖等年月日"
        Target_DataGridView.Columns(19).HeaderText = "登記登録閉鎖等の事由"
        Target_DataGridView.Columns(20).HeaderText = "承継先法人番号"
        Target_DataGridView.Columns(21).HeaderText = "変更事由の詳細"
        Target_DataGridView.Columns(22).HeaderText = "法人番号指定年月日"
        Target_DataGridView.Columns(23).HeaderText = "最終履歴"
        Target_DataGridView.Columns(24).HeaderText = "E商号又は名称"
        Target_DataGridView.Columns(25).HeaderText = "E所在地（都道府県）"
        Target_DataGridView.Columns(26).HeaderText = "E所在地（市町村）"
        Target_DataGridView.Columns(27).HeaderText = "E所在地（丁目番地）"
        Target_DataGridView.Columns(28).HeaderText = "フリガナ"
    End Sub
End Module
