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

End Class
