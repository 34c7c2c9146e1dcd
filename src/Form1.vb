''' <summary>
''' Looks up companies by name through the Web API and lists them in DataGridView1, replacing the
''' codes at fields 2, 8, 19 and 23 of each CSV record with their labels.
''' </summary>
Public Class Form1
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Client As New Net.WebClient With {.Encoding = System.Text.Encoding.UTF8}
        Dim Answer = Client.DownloadString(My.Settings.Web_API_URL & "name?id=" & Application_ID & "&name=" & Web.HttpUtility.UrlEncode(TextBox1.Text) & "&type=02")
        DataGridView1.Rows.Clear()
        DataGridView1.ColumnCount = 30
        Header_ReName(DataGridView1)
        Using Parser As New FileIO.TextFieldParser(New IO.StringReader(Answer)) With {.Delimiters = {","}}
            ' Skips the first answer line, a date-and-count summary rather than a record.
            Parser.ReadLine()
            While Not Parser.EndOfData
                Dim Fields = Parser.ReadFields()
                Fields(2) = SyoriKubun(Fields(2))
                Fields(8) = HoujinSyubetsu(Fields(8))
                Fields(19) = Toukikiroku(Fields(19))
                Fields(23) = SaishinRireki(Fields(23))
                DataGridView1.Rows.Add(Fields)
            End While
        End Using
    End Sub
End Class
