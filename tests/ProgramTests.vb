Imports System.IO
Imports System.Text
Imports System.Threading
Imports Xunit
Imports WindowsApplication1.My.MyProject

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests drive the shared default form instances, so they run one at a time and Dispose resets
''' those instances after each test.
''' </summary>
Public Class ProgramTests
    Implements IDisposable

    ''' <summary>
    ''' Fixture files are written and read in code page 1250, so the Czech letters must survive both
    ''' loading and saving.
    ''' </summary>
    Private ReadOnly en As Encoding = Encoding.GetEncoding(1250)
    ''' <summary>
    ''' A header row of raw field names, then two product rows; the second row's empty special price
    ''' is what the special-price test relies on.
    ''' </summary>
    Private ReadOnly radky As String() = {
        "v_products_model" & vbTab & "v_products_name_1" & vbTab & "v_products_price" & vbTab & "v_categories_name_1" & vbTab & "v_specials_price" & vbTab & "EOREOR",
        "K001" & vbTab & "Žluťoučký kůň" & vbTab & "200" & vbTab & "Hračky" & vbTab & "180" & vbTab & "EOREOR",
        "K002" & vbTab & "Příliš drahá čepice" & vbTab & "150" & vbTab & "Oblečení" & vbTab & "" & vbTab & "EOREOR"}
    ''' <summary>
    ''' Each test instance gets its own temporary file, and Dispose deletes it.
    ''' </summary>
    Private ReadOnly nazev As String = Path.GetTempFileName()

    ' Opens the file as a user does: Soubor > Otevřít in the main window, with the dialog's answer set.
    Private Sub Otevri()
        ' The fixture is written before the click, so it is on disk when Form1 loads.
        File.WriteAllLines(nazev, radky, en)
        Forms.MDIParent1.Show()
        Forms.Form1.soubor = nazev
        Forms.Form1.nazev_soubor = nazev
        ' The main window is already shown, so the menu click hosts Form1 inside it as an MDI
        ' child.
        Forms.MDIParent1.OpenToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' RadioButton1 and RadioButton2 choose percent or amount. RadioButton3 and RadioButton4 choose
    ''' the special price or the normal price. Button1 applies the change.
    ''' </summary>
    Private Sub ZmenCenu(hodnota As String, procent As Boolean, Optional sleva As Boolean = False)
        Forms.MDIParent1.ToolStripMenuItem2.PerformClick()
        Forms.Form2.hodnota.Text = hodnota
        Forms.Form2.RadioButton2.Checked = Not procent
        Forms.Form2.RadioButton1.Checked = procent
        Forms.Form2.RadioButton4.Checked = Not sleva
        Forms.Form2.RadioButton3.Checked = sleva
        Forms.Form2.Button1.PerformClick()
    End Sub

    Private Function Cena(i As Integer, Optional pole As String = "v_products_price") As Object
        ' Columns keep their raw field names as Name, so cells can be looked up by field.
        Return Forms.Form1.DataGridView1.Rows(i).Cells(pole).Value
    End Function

    <Fact>
    Public Sub OpenShowsFileAndEnablesMenu()
        Otevri()
        ' The header line becomes the columns, so two data lines give exactly two rows.
        Assert.Equal(2, Forms.Form1.DataGridView1.RowCount)
        Assert.Same(Forms.MDIParent1, Forms.Form1.MdiParent)
        Assert.True(Forms.MDIParent1.ToolStripMenuItem2.Enabled)
        Assert.True(Forms.MDIParent1.SaveAsToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub HeadersAreTranslatedNamesStayRawAndTextIsDecodedFrom1250()
        File.WriteAllLines(nazev, radky, en)
        ' Loads directly, without the main window or the menu.
        Forms.Form1.nacti_soubor(nazev, Forms.Form1.delic)
        Dim sloupce = Forms.Form1.DataGridView1.Columns
        Assert.Equal("Kód zboží", sloupce(0).HeaderText)
        Assert.Equal("Kategorie_1", sloupce(3).HeaderText)
        Assert.Equal("v_products_model", sloupce(0).Name)
        Assert.Equal("v_categories_name_1", sloupce(3).Name)
        Assert.Equal(2, Forms.Form1.DataGridView1.RowCount)
        Assert.Equal("Příliš drahá čepice", Forms.Form1.DataGridView1.Rows(1).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub CancelledDialogOrEmptyFileLeavesGridEmpty()
        ' An empty path is what a cancelled dialog leaves behind.
        Forms.Form1.nacti_soubor("", Forms.Form1.delic)
        File.WriteAllText(nazev, "")
        Forms.Form1.nacti_soubor(nazev, Forms.Form1.delic)
        Assert.Equal(0, Forms.Form1.DataGridView1.ColumnCount)
        Assert.Equal(0, Forms.Form1.DataGridView1.RowCount)
    End Sub

    <Fact>
    Public Sub PriceChangesByPercentThenByAmount()
        Otevri()
        ' Changes compound on the current grid values: 200 +10% = 220 and 150 +10% = 165, then -10
        ' gives 210 and 155.
        ZmenCenu("10", True)
        Assert.Equal("220", Cena(0))
        Assert.Equal("165", Cena(1))
        ZmenCenu("-10", False)
        Assert.Equal("210", Cena(0))
        Assert.Equal("155", Cena(1))
    End Sub

    <Fact>
    Public Sub SpecialPriceChangesOnlyRowsThatHaveOne()
        Otevri()
        ' 180 +10% = 198. The empty special price stays empty, and the normal price is untouched.
        ZmenCenu("10", True, True)
        Assert.Equal("198", Cena(0, "v_specials_price"))
        Assert.Equal("", Cena(1, "v_specials_price"))
        Assert.Equal("200", Cena(0))
    End Sub

    <Fact>
    Public Sub NonNumericValueIsReportedAndChangesNothing()
        Otevri()
        ' MsgBox waits for the user: the timer closes it as the user would.
        Dim zavreno As Boolean
        ' A Windows Forms timer ticks on the UI thread while the modal message box runs its own
        ' loop, so it can close that box. Setting zavreno shows that a dialog actually appeared.
        Dim casovac As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler casovac.Tick, Sub()
                                     For Each okno As Windows.Forms.Form In Windows.Forms.Application.OpenForms
                                         If okno.Modal Then okno.Close() : zavreno = True : Exit For
                                     Next
                                 End Sub
        casovac.Start()
        ZmenCenu("", False)
        casovac.Stop()
        Assert.True(zavreno)
        Assert.Equal("200", Cena(0))
    End Sub

    <Fact>
    Public Sub NewPriceKeepsDecimalPointInCzechCulture()
        Dim kultura = Thread.CurrentThread.CurrentCulture
        ' Czech culture uses a comma as the decimal separator, so "0,5" is read as 0.5, yet the
        ' stored price must be written with a point.
        Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("cs-CZ")
        Try
            Otevri()
            ZmenCenu("0,5", False)
            Assert.Equal("200.5", Cena(0))
        Finally
            ' The original culture is restored so that later tests on this thread are not
            ' affected.
            Thread.CurrentThread.CurrentCulture = kultura
        End Try
    End Sub

    <Fact>
    Public Sub SaveWritesRawHeaderFieldsAndNewPriceIn1250()
        Otevri()
        ZmenCenu("10", True)
        Dim ulozeny = Path.GetTempFileName()
        Forms.Form1.uloz_soubor(ulozeny, Forms.Form1.delic)
        ' Only the price fields change, and the tab-delimited replace makes sure of that. The
        ' header stays raw rather than translated.
        Dim ocekavane = {radky(0), radky(1).Replace(vbTab & "200" & vbTab, vbTab & "220" & vbTab), radky(2).Replace(vbTab & "150" & vbTab, vbTab & "165" & vbTab)}
        Assert.Equal(ocekavane, File.ReadAllLines(ulozeny, en))
        File.Delete(ulozeny)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Assigning Nothing to a default instance disposes it, so the next test starts with new
        ' forms.
        Forms.Form2 = Nothing
        Forms.Form1 = Nothing
        Forms.MDIParent1 = Nothing
        File.Delete(nazev)
    End Sub
End Class
