''' <summary>
''' Runs Stub.Main on a background thread against records.csv, points Web_API_URL at it, then drives
''' Form1 by clicking Button1 and checks the grid's rows and converted cells.
''' </summary>
Public Class Form1Tests
    <Fact>
    Public Sub Search_shows_the_records_whose_name_starts_with_the_text()
        Dim Address = "http://127.0.0.1:18321/4/"
        Dim Stand_in As New Threading.Thread(Sub() Stub.Main({Address, "records.csv"})) With {.IsBackground = True}
        Stand_in.Start()
        ' The pause gives the listener time to start before the form's request; without it the
        ' download could fail.
        Threading.Thread.Sleep(1000)
        My.MySettings.Default("Web_API_URL") = Address
        Dim Form As New Form1
        Form.Show()
        Form.TextBox1.Text = "東和"
        Form.Button1.PerformClick()
        Dim Rows = Form.DataGridView1.Rows
        Assert.Equal(3, Rows.Count) ' two records and the row for a new one
        Assert.Equal("処理区分", Form.DataGridView1.Columns(2).HeaderText)
        Assert.Equal("東和商事株式会社", Rows(0).Cells(6).Value)
        Assert.Equal("新規", Rows(0).Cells(2).Value)
        Assert.Equal("株式会社", Rows(0).Cells(8).Value)
        Assert.Equal("最新情報", Rows(0).Cells(23).Value)
        Assert.Equal("合併による解散等", Rows(1).Cells(19).Value)
        Assert.Equal("トウワショウジ", Rows(0).Cells(28).Value)
    End Sub
End Class
