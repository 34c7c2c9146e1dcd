<CompilerServices.DesignerGenerated>
Partial Class Form1
    Inherits Form

    Private Sub InitializeComponent()
        TextBox1 = New TextBox
        Button1 = New Button
        DataGridView1 = New DataGridView
        TextBox1.Location = New Drawing.Point(12, 12)
        TextBox1.Width = 300
        Button1.Location = New Drawing.Point(318, 10)
        Button1.AutoSize = True
        Button1.Text = "検索"
        DataGridView1.Location = New Drawing.Point(12, 40)
        DataGridView1.Size = New Drawing.Size(760, 410)
        ClientSize = New Drawing.Size(784, 461)
        Controls.Add(TextBox1)
        Controls.Add(Button1)
        Controls.Add(DataGridView1)
        Text = "法人番号検索"
    End Sub

    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents DataGridView1 As DataGridView
End Class
