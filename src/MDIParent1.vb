''' <summary>
''' Hosts Form1 and Form2 as MDI children of this window through their default instances, so every
''' menu works on the same Form1 grid. Open shows Form1, the price menu item shows Form2, and Save
''' As asks for a .txt path starting in My Documents. On OK it hands that path and Form1.delic to
''' Form1.uloz_soubor, which saves whatever the shared grid currently holds.
''' </summary>
Public Class MDIParent1

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        'Form1_Load otevře dialog a načte soubor do Gridu
        Form1.MdiParent = Me
        Form1.Show()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'Form2 mění ceny v Gridu Form1
        Form2.MdiParent = Me
        Form2.Show()
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim SaveF As New SaveFileDialog
        SaveF.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveF.Filter = "Textový soubor z EasyPopulate (*.txt)|*.txt"
        If SaveF.ShowDialog(Me) = DialogResult.OK Then Form1.uloz_soubor(SaveF.FileName, Form1.delic)
    End Sub

End Class
