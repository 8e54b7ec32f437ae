''' <summary>
''' Entry form of the dictionary: one text box per configured language, txt(i) for prefLanguages(i),
''' txt(0) = _txt_0 the German one. mode "insert" adds a row to tdictionary, "update" changes the row
''' whose German text was oldGerman.
''' </summary>
Friend Class frmEntry

    Public mode As String
    Public oldGerman As String
    Public txt() As System.Windows.Forms.TextBox

    Public Sub New()
        InitializeComponent()

        ' The further languages get a label and a text box each below the German one.
        Dim n As Integer = Math.Max(prefNoOfLanguages, 1)
        ReDim txt(n - 1)
        txt(0) = _txt_0
        _lbl_0.Text = prefLanguages(0).name
        For i As Integer = 1 To n - 1
            Dim lbl As New System.Windows.Forms.Label
            lbl.Location = New System.Drawing.Point(_lbl_0.Left, _lbl_0.Top + 26 * i)
            lbl.Size = _lbl_0.Size
            lbl.Text = prefLanguages(i).name
            txt(i) = New System.Windows.Forms.TextBox
            txt(i).Name = "_txt_" & i
            txt(i).Location = New System.Drawing.Point(_txt_0.Left, _txt_0.Top + 26 * i)
            txt(i).Size = _txt_0.Size
            txt(i).TabIndex = _txt_0.TabIndex + i
            Me.Controls.Add(lbl)
            Me.Controls.Add(txt(i))
        Next i
        Me.ClientSize = New System.Drawing.Size(Me.ClientSize.Width, Me.ClientSize.Height + 26 * (n - 1))
    End Sub

    Public Sub clearField()
        For Each t As System.Windows.Forms.TextBox In txt
            t.Text = ""
        Next
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim cols As String = "", vals As String = "", sets As String = ""
        Dim values(txt.Length - 1) As Object
        For i As Integer = 0 To txt.Length - 1
            ' An empty field stores NULL, as for the languages addText leaves out.
            If txt(i).Text = "" Then values(i) = DBNull.Value Else values(i) = txt(i).Text
            If i > 0 Then cols &= ", " : vals &= ", " : sets &= ", "
            cols &= prefLanguages(i).column
            vals &= "@p" & i
            sets &= prefLanguages(i).column & " = @p" & i
        Next i
        Try
            theDBConnection.connect()
            If mode = "update" Then
                ReDim Preserve values(txt.Length)
                values(txt.Length) = oldGerman
                theDBConnection.execute("UPDATE tdictionary SET " & sets & " WHERE german = @p" & txt.Length, values)
            Else
                theDBConnection.execute("INSERT INTO tdictionary (" & cols & ") VALUES (" & vals & ")", values)
            End If
            theDBConnection.disconnect()
            Me.Close()
        Catch ex As Exception
            theDBConnection.disconnect()
            errMsg(Err, "frmEntry", "save " & ex.Message)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LANDMAN 2013")
        End Try
    End Sub

End Class
