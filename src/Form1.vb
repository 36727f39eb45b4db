Imports System.IO

Public Class Form1
    Public delic As String = Chr(9)
    Public soubor As String
    Public nazev_soubor As String, qty_lang As Object

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        DataGridView1.ClearSelection()
        ' In VB a Nothing string equals "", so the dialog also opens when soubor was never set.
        If soubor = "" Then loadfile()
        ' If the dialog was cancelled, nazev_soubor is empty and nacti_soubor returns at once. The
        ' grid stays empty, yet the menu items below are still enabled.
        nacti_soubor(nazev_soubor, delic)
        MDIParent1.ToolStripMenuItem2.Enabled = True 'rozhruy hlavního menu
        MDIParent1.SaveAsToolStripMenuItem.Enabled = True

    End Sub

    ''' <summary>
    ''' Builds one grid column per tab-separated header field, then one row per remaining line.
    ''' </summary>
    Function nacti_soubor(nazev_soubor As String, delic As String)
        'Nahraní a zobrazení TXT souboru do Grid Formuláře Table1
        If nazev_soubor Is Nothing Then Exit Function
        If nazev_soubor = "" Then Exit Function
        Dim en As System.Text.Encoding
        ' The file is decoded as Windows code page 1250 (Central European), so a file saved in
        ' another encoding shows wrong accented letters.
        en = System.Text.Encoding.GetEncoding(1250)
        Using r As System.IO.StreamReader = New System.IO.StreamReader(nazev_soubor, en)
            Dim i As Integer
            Dim j As Integer
            Dim zapis, rew() As String 'rew uchovává informace na jednoho rozdělené delic mezery
            i = 0 'řádek 0 vždycky obsahuje název polí, to bych rád jako nadpis...
            ' The first line holds the field names. An empty file gives Nothing here and leaves the grid empty.
            zapis = r.ReadLine 'rozkucnutí txt souboru, návrat je až v sub nacti a je to první řádek
            If zapis Is Nothing Then Exit Function
            rew = zapis.Split(delic)
            'ubound vrací poslední prvek pole tady je to délka pole
            j = UBound(rew) 'zjistěn jediný vhodný dělič (Chr(9)) a následně rozdělen a ubound vrátí poslední prvek pole (posl.zaznam) 
            For i = 0 To j
                Dim neco_new As New DataGridViewTextBoxColumn                      'cyklus krokuje při row=0 a přiřadí headery z pole zapis počínaje indexem 0
                With neco_new
                    .HeaderText = rew(i)
                    ' Name keeps the raw field name so Form2 can find cells by v_products_price. Only
                    ' HeaderText is translated.
                    .Name = rew(i)
                    .Visible = True
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End With
                ' InStr matches substrings, and each test sees the header left by the tests before it.
                ' Fields spread over several columns keep their suffix, so v_categories_name_1 becomes
                ' Kategorie_1.
                If InStr(neco_new.HeaderText, "v_products_model") > 0 Then neco_new.HeaderText = "Kód zboží"
                If InStr(neco_new.HeaderText, "v_products_image") > 0 Then neco_new.HeaderText = "Uložení obrázku"
                If InStr(neco_new.HeaderText, "v_products_name") > 0 Then neco_new.HeaderText = "Název zboží" & Replace(neco_new.HeaderText, "v_products_name", "")
                If InStr(neco_new.HeaderText, "v_products_description") > 0 Then neco_new.HeaderText = "Popis zboží" & Replace(neco_new.HeaderText, "v_products_description", "")
                If InStr(neco_new.HeaderText, "v_products_url") > 0 Then neco_new.HeaderText = "URL zboží" & Replace(neco_new.HeaderText, "v_products_url", "")
                If InStr(neco_new.HeaderText, "v_specials_price") > 0 Then neco_new.HeaderText = "Cena (sleva)"
                If InStr(neco_new.HeaderText, "v_specials_date_avail") > 0 Then neco_new.HeaderText = "Datum změny"
                If InStr(neco_new.HeaderText, "v_specials_expires_date") > 0 Then neco_new.HeaderText = "Datum expirace"
                If InStr(neco_new.HeaderText, "v_products_price") > 0 Then neco_new.HeaderText = "Cena"
                If InStr(neco_new.HeaderText, "v_products_weight") > 0 Then neco_new.HeaderText = "Váha"
                If InStr(neco_new.HeaderText, "v_date_avail") > 0 Then neco_new.HeaderText = "Datum změny"
                If InStr(neco_new.HeaderText, "v_date_added") > 0 Then neco_new.HeaderText = "Datum přidání"
                If InStr(neco_new.HeaderText, "v_products_quantity") > 0 Then neco_new.HeaderText = "Množství"
                If InStr(neco_new.HeaderText, "v_products_fee_phe") > 0 Then neco_new.HeaderText = "PHE"
                If InStr(neco_new.HeaderText, "v_products_fee_osa") > 0 Then neco_new.HeaderText = "OSA"
                If InStr(neco_new.HeaderText, "v_products_info_warranty") > 0 Then neco_new.HeaderText = "Záruka"
                If InStr(neco_new.HeaderText, "v_manufacturers_name") > 0 Then neco_new.HeaderText = "Výrobce"
                If InStr(neco_new.HeaderText, "v_categories_name") > 0 Then neco_new.HeaderText = "Kategorie" & Replace(neco_new.HeaderText, "v_categories_name", "")
                If InStr(neco_new.HeaderText, "v_tax_class_title") > 0 Then neco_new.HeaderText = "Sazba daně"
                If InStr(neco_new.HeaderText, "v_status") > 0 Then neco_new.HeaderText = "Status zboží"
                If InStr(neco_new.HeaderText, "EOREOR") > 0 Then neco_new.HeaderText = "EOREOR"
                DataGridView1.Columns.Add(neco_new)
            Next
            Do Until r.EndOfStream
                zapis = r.ReadLine
                rew = zapis.Split(delic) 'uchová prvky pole jako textovou proměnnou oddělenou mezerami
                DataGridView1.Rows.Add(rew)
            Loop
        End Using
    End Function
    ''' <summary>
    ''' Writes the grid back in the form nacti_soubor reads: raw field names (Name), then one line per row.
    ''' </summary>
    Function uloz_soubor(nazev_soubor As String, delic As String)
        'Uložení Gridu do TXT souboru, kódování 1250 jako při načtení
        Dim w As System.IO.StreamWriter = New System.IO.StreamWriter(nazev_soubor, False, System.Text.Encoding.GetEncoding(1250))
        Dim i, j As Integer
        Dim rew(DataGridView1.ColumnCount - 1) As String
        For j = 0 To UBound(rew)
            rew(j) = DataGridView1.Columns(j).Name 'název pole, ne přeložený nadpis
        Next
        w.WriteLine(Join(rew, delic))
        For i = 0 To DataGridView1.RowCount - 1
            For j = 0 To UBound(rew)
                rew(j) = DataGridView1.Rows(i).Cells(j).Value
            Next
            w.WriteLine(Join(rew, delic))
        Next
        w.Close()
    End Function
    Function loadfile()
        Dim OpenF As New OpenFileDialog
        OpenF.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenF.Filter = "Textový soubor z EasyPopulate (*.txt)|*.txt"
        OpenF.ShowDialog(Me)
        nazev_soubor = OpenF.FileName 'string proměnná je udržována vždy po další operaci se souborem při vyvolání dialogu

        Return nazev_soubor

    End Function

End Class
