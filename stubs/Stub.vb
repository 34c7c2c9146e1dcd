' A stand-in for the corporate number Web-API: stub.exe ADDRESS DATA_FILE answers GET …/name with the
' records of DATA_FILE whose name (7th field) starts with the name asked for, in the CSV form of type 02.
Public Module Stub
    Public Sub Main(Args As String())
        Dim Listener As New Net.HttpListener
        Listener.Prefixes.Add(Args(0))
        Listener.Start()
        Do
            Dim Context = Listener.GetContext()
            Dim Name = Context.Request.QueryString("name")
            Dim Answer As String
            If Context.Request.QueryString("id") Is Nothing OrElse Name Is Nothing Then
                Context.Response.StatusCode = 400
                Answer = "id and name are required" & vbLf
            Else
                Dim Hits = IO.File.ReadAllLines(Args(1)).Where(Function(Line) Line(0) <> "#" AndAlso FieldsOf(Line)(6).StartsWith(Name)).ToList()
                Hits.Insert(0, Now.ToString("yyyy-MM-dd") & "," & Hits.Count & ",1,1")
                Answer = String.Join(vbLf, Hits) & vbLf
            End If
            Dim Bytes = Text.Encoding.UTF8.GetBytes(Answer)
            Context.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
            Context.Response.Close()
        Loop
    End Sub

    Private Function FieldsOf(Line As String) As String()
        Using Parser As New FileIO.TextFieldParser(New IO.StringReader(Line)) With {.Delimiters = {","}}
            Return Parser.ReadFields()
        End Using
    End Function
End Module
