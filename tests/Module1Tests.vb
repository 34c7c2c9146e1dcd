''' <summary>
''' Checks the code-to-label lookups and Header_ReName directly, without the form or the Web API.
''' </summary>
Public Class Module1Tests
    <Fact>
    Public Sub Lookups_give_the_label_of_a_listed_code()
        Assert.Equal("新規", SyoriKubun("01"))
        Assert.Equal("株式会社", HoujinSyubetsu("301"))
        Assert.Equal("合併による解散等", Toukikiroku("11"))
        Assert.Equal("過去情報", SaishinRireki("0"))
        Assert.Equal("最新情報", SaishinRireki("1"))
    End Sub

    <Fact>
    Public Sub Lookups_match_exact_strings_only()
        ' An unlisted code gives an empty string, and "1" is not taken as "01".
        Assert.Equal("", SyoriKubun("1"))
        Assert.Equal("", HoujinSyubetsu("999"))
        Assert.Equal("", Toukikiroku(Nothing))
        ' SaishinRireki instead gives a fallback label for anything but "0" or "1", Nothing
        ' included.
        Assert.Equal("最新履歴取得不可", SaishinRireki("01"))
        Assert.Equal("最新履歴取得不可", SaishinRireki(Nothing))
    End Sub

    <Fact>
    Public Sub Header_ReName_names_columns_by_position_and_needs_29()
        Dim Grid As New DataGridView With {.ColumnCount = 30}
        Header_ReName(Grid)
        Assert.Equal("一連番号", Grid.Columns(0).HeaderText)
        Assert.Equal("商号又は名称", Grid.Columns(6).HeaderText)
        Assert.Equal("フリガナ", Grid.Columns(28).HeaderText)
        Assert.Equal("", Grid.Columns(29).HeaderText)
        ' Header_ReName writes headers up to index 28, so a 28-column grid makes it throw.
        Assert.ThrowsAny(Of ArgumentException)(Sub() Header_ReName(New DataGridView With {.ColumnCount = 28}))
    End Sub
End Class
