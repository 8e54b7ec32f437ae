' Shows the dictionary table in a grid whose column headers are the configured language names, and
' lets the user add, edit or delete entries. Insert and update open a frmEntry dialog in a mode
' string, while delete runs its statement directly through theDBConnection. Each of these paths
' ends by refilling the table adapter so the grid shows the database's current state. Rows are
' identified by the first grid column, matched against the german field.
Imports LANDMAN.modNLS
Imports LANDMAN.modTools
Friend Class Dialog

    Public sortCol As Short

    Private dlgEntry As frmEntry


    Private Sub btnUpd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    Private Sub Dialog_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The connection string is set before Fill so the adapter reads from the configured
        ' database.
        TdictionaryTableAdapter.Connection.ConnectionString = modTools.prefConnectionString
        TdictionaryTableAdapter.Fill(LANDMANDataSet.tdictionary)

        Dim i As Short

        trcMsg("form_load")
        Me.Text = modNLS.lstrDictionary

        btnIns.Visible = True
        btnDel.Visible = True
        btnUpd.Visible = True

        ' From here on, a header assignment that fails, for example for a language index beyond
        ' the grid's columns, is passed over and loading continues.
        On Error Resume Next
        For i = 0 To prefNoOfLanguages - 1
            DataGridView1.Columns(i).HeaderText = prefLanguages(i).name
        Next i

        ' Hides every column from index prefNoOfLanguages on, range included; with 3 languages only
        ' german, english and lang1 stay visible.
        For i = prefNoOfLanguages To DataGridView1.Columns.Count - 1
            DataGridView1.Columns(i).Visible = False
        Next i

        trcMsg("form_load.")
    End Sub
    Private Sub Dialog_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        DataGridView1.Left = 0
        DataGridView1.Top = 20
        ' The grid fills the form less fixed margins; a 900 by 600 form gives a 650 by 500 grid.
        DataGridView1.Width = Me.Width - 250
        DataGridView1.Height = Me.Height - 100
    End Sub
    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    Private Sub DictionaryBindingSource_CurrentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnUpd_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpd.Click
        Dim query As String
        Dim i As Short

        'mit aktuellem tag query-String bilden
        query = "select * from tdictionary where german = '" & escapeSQL(CStr(DataGridView1.CurrentRow.Cells(0).Value)) & "'"
        theDBConnection.connect()
        theDBConnection.query(query)

        dlgEntry = New frmEntry
        dlgEntry.clearField()

        ' Only the first matching row is read, and its fields fill the dialog's text boxes by
        ' position, so field order must match the txt indices.
        If theDBConnection.reader.Read Then
            On Error Resume Next
            For i = 0 To prefNoOfLanguages - 1
                dlgEntry.txt(i).Text = CStr(theDBConnection.reader.Item(i))
            Next i
        End If
        theDBConnection.disconnect()
        ' oldGerman records the german value as loaded, before any edit in the dialog.
        dlgEntry.oldGerman = dlgEntry._txt_0.Text
        dlgEntry.mode = "update"
        dlgEntry.ShowDialog()
        trcMsg("xxx")

        ' ShowDialog blocks until the entry form closes, so this refill sees its changes.
        TdictionaryTableAdapter.Fill(LANDMANDataSet.tdictionary)

    End Sub

    Private Sub btnIns_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIns.Click
        dlgEntry = New frmEntry
        dlgEntry.mode = "insert"
        dlgEntry.clearField()
        dlgEntry.ShowDialog()
        TdictionaryTableAdapter.Fill(LANDMANDataSet.tdictionary)

    End Sub

    Private Sub btnDel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim query As String
        'mit aktuellem tag query-String bilden
        query = "delete from tdictionary where german = '" & escapeSQL(CStr(DataGridView1.CurrentRow.Cells(0).Value)) & "'"
        trcMsg(query)
        theDBConnection.connect()
        theDBConnection.execute(query)
        theDBConnection.disconnect()
        trcMsg("deleted.")
        TdictionaryTableAdapter.Fill(LANDMANDataSet.tdictionary)
    End Sub


    Private Sub OKButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Hide leaves the form instance alive rather than closing it.
        Me.Hide()
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
