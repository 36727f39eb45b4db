Public Class Form2
    Public druh As String
    Public druhCeny As String
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting both defaults fires the CheckedChanged handlers, so druh and druhCeny are set
        ' before the first click.
        RadioButton1.Checked = True
        RadioButton4.Checked = True
    End Sub
    ''' <summary>
    ''' A non-numeric value in hodnota is reported and no row is changed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim x, puvodni, zmena As Double
        Dim pocet As Integer = Form1.DataGridView1.RowCount
        If Not IsNumeric(hodnota.Text) Then MsgBox("Hodnota musí být číslo.") : Exit Sub
        zmena = hodnota.Text
        Dim i As Integer
        If Form1.DataGridView1.Columns.Contains(druhCeny) Then
            For i = 0 To pocet - 1
                ' Val reads only the leading number and gives 0 for text it cannot parse.
                ' A row with no price in the column (no special price) keeps none.
                If Form1.DataGridView1.Rows(i).Cells(druhCeny).Value = "" Then Continue For
                puvodni = Val(Form1.DataGridView1.Rows(i).Cells(druhCeny).Value)
                If druh = "%" Then
                    ' For example, a price of 200 becomes 220 with 10 and 180 with -10.
                    x = puvodni * (zmena / 100 + 1)

                ElseIf druh = "" Then
                    x = puvodni + zmena
                End If
                Form1.DataGridView1.Rows(i).Cells.Item(druhCeny).Value = uprcenaK(x.ToString)
            Next
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        druh = "%"
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        druh = ""
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        druhCeny = "v_products_price"
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        druhCeny = "v_specials_price"
    End Sub

    Function uprcenaK(cena As String)
        'desetinná čárka z ToString na tečku, jak cenu drží soubor a čte Val
        Return Replace(cena, ",", ".")
    End Function
End Class
