' Two SolidWorks PropertyManager page handlers connect a drawing to the tdictionary table of text
' blocks held in a database. PMHInsert lists dictionary entries in a chosen display language,
' narrowed by range or by a % pattern filter. While its oDoc is set, every new selection in the
' drawing inserts the picked entry as a note translated into the insertion language. PMHAddWord
' lets the user select drawing entities and, on an OK close, offers each of their texts that the
' dictionary lacks for the chosen language in an entry form. Both classes build their page on the
' first show() and share the global theDBConnection, which each query connects before use and
' disconnects afterwards.
Imports SldWorks
Imports SWPublished
Imports SwConst

''' <summary>
''' Handler for the insert page. SolidWorks calls the Implements members below, and those callbacks
''' dispatch on the control ids assigned in initPage: 4 for the search button, 14 for the display
''' language and 100 for the range.
''' </summary>
Public Class PMHInsert
	Implements SWPublished.PropertyManagerPage2Handler2

    ''' <summary>
    ''' Stays Nothing until the first show(), so show() uses it as the flag that the controls
    ''' already exist.
    ''' </summary>
    Private propMan As PropertyManagerPage2
	Private group As PropertyManagerPageGroup
	Private Text As PropertyManagerPageTextbox
	Private list As PropertyManagerPageListbox
	Private labelRange As PropertyManagerPageLabel
	''' <summary>
	''' Holds "%" first, meaning all ranges, followed by the range values read in show().
	''' fillDictList treats "%" as no WHERE clause.
	''' </summary>
	Private range As PropertyManagerPageCombobox


	Private groupLan As PropertyManagerPageGroup
	Private opt1 As PropertyManagerPageOption
	Private opt2 As PropertyManagerPageOption
	Private opt3 As PropertyManagerPageOption
	Private opt4 As PropertyManagerPageOption
	Private opt5 As PropertyManagerPageOption

	Private lbLangList As PropertyManagerPageLabel
	Private langList As PropertyManagerPageCombobox

	Private lbDispLangList As PropertyManagerPageLabel
	''' <summary>
	''' Picks the dictionary column that the list shows and sorts by. langList picks the column that
	''' notes are translated into.
	''' </summary>
	Private dispLangList As PropertyManagerPageCombobox

	Private filter As PropertyManagerPageTextbox
	Private search As PropertyManagerPageButton
	Private word As PropertyManagerPageLabel

	Private sDispLang As String

	Public WithEvents oDoc As DrawingDoc

	''' <summary>
	''' Reruns the list fill and the range fill on each call, so reopening the page shows current
	''' database contents even though the controls are built only once.
	''' </summary>
	Public Sub show()
		Try
			If propMan Is Nothing Then
				initPage()
			End If

			' Starts with the german column and every range, whatever the display language
			' combobox currently shows.
			fillDictList("german", "%")

			range.Clear()
			range.AddItems("%")

			' Hashtable enumeration order is unspecified, so the ranges appear in hash order, not
			' sorted.
			Dim rngs As Hashtable = getRanges()
			Dim o As Object
			For Each o In rngs.Values
				range.AddItems(o)
			Next

			propMan.Show()

			' Disconnect sits on both the success path and the Catch path, so the shared
			' connection is closed once show() returns.
			theDBConnection.disconnect()
		Catch ex As Exception
			theDBConnection.disconnect()
			errMsg(Err, "PMHInsert", "show() " & ex.Message)
		End Try
	End Sub

	''' <summary>
	''' The ids passed to AddControl are what the handlers test, so changing an id needs the
	''' matching change in OnButtonPress or OnComboboxSelectionChanged. The labels reuse ids 90 and
	''' 110 because no handler checks them.
	''' </summary>
	Public Sub initPage()
		Dim errors As Integer


		propMan = theApp.CreatePropertyManagerPage("Textblock", 11, Me, errors)

		group = propMan.AddGroupBox(0, "Textblock", swAddGroupBoxOptions_e.swGroupBoxOptions_Visible Or swAddGroupBoxOptions_e.swGroupBoxOptions_Expanded)


		labelRange = group.AddControl(90, swPropertyManagerPageControlType_e.swControlType_Label, "Wörterbuchbereich", swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled, "Wählen Sie den Bereich des Wörterbuchs aus!")
		labelRange.Caption = "Wörterbuchbereich:"
		range = group.AddControl(100, swPropertyManagerPageControlType_e.swControlType_Combobox, lstrLanguage, swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled Or swAddControlOptions_e.swControlOptions_SmallGapAbove, "Wählen Sie den Bereich des Wörterbuchs aus!")

		list = group.AddControl(2, swPropertyManagerPageControlType_e.swControlType_Listbox, "Textblock", swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled, "Wählen Sie den Text aus der eingefügt werden soll")
		list.Height = 200


		word = group.AddControl(90, swPropertyManagerPageControlType_e.swControlType_Label, "", swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled, "")
		word.Style = 8

		groupLan = propMan.AddGroupBox(12, lstrOptions, swAddGroupBoxOptions_e.swGroupBoxOptions_Visible Or swAddGroupBoxOptions_e.swGroupBoxOptions_Expanded)

		' Filter and search are added to the first group, not to groupLan, so they sit with the
		' list even though they are created after groupLan.
		filter = group.AddControl(3, swPropertyManagerPageControlType_e.swControlType_Textbox, "", swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled, "Filter")
		search = group.AddControl(4, swPropertyManagerPageControlType_e.swControlType_Button, "Suche", swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled, "Suche")


		lbLangList = groupLan.AddControl(110, swPropertyManagerPageControlType_e.swControlType_Label, lstrLangToInsert, swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled, "Sprache der Textliste")
		lbLangList.Caption = lstrLangToInsert & ":"
		langList = groupLan.AddControl(13, swPropertyManagerPageControlType_e.swControlType_Combobox, lstrLangToInsert, swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled Or swAddControlOptions_e.swControlOptions_SmallGapAbove, "Sprache")
		Dim i As Short
		' Both language comboboxes are filled from prefLanguages in the same order, so an item
		' index equals its prefLanguages index. getColumnName then maps the visible name to a
		' column.
		For i = 0 To prefNoOfLanguages - 1
			langList.AddItems(prefLanguages(i).name)
		Next i

		lbDispLangList = groupLan.AddControl(90, swPropertyManagerPageControlType_e.swControlType_Label, "Sprache der Textliste", swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled, "Sprache der Textliste")
		lbDispLangList.Caption = "Sprache der Textliste:"
		dispLangList = groupLan.AddControl(14, swPropertyManagerPageControlType_e.swControlType_Combobox, "Wörterbuchsprache", swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled Or swAddControlOptions_e.swControlOptions_SmallGapAbove, "Wörterbuchsprache")
		Dim j As Short
		For j = 0 To prefNoOfLanguages - 1
			dispLangList.AddItems(prefLanguages(j).name)
		Next j

		Me.sDispLang = "german"
	End Sub

	''' <summary>
	''' Every new selection in the drawing inserts a note with the text block currently picked in
	''' the list, translated into the langList language; nothing while either is not picked. This
	''' fires only while oDoc is set. OnClose and AfterClose set it to Nothing, which unhooks the
	''' WithEvents handler.
	''' </summary>
	Private Function oDoc_NewSelectionNotify() As Integer Handles oDoc.NewSelectionNotify

		' Or evaluates both sides. CurrentSelection is -1 when nothing is picked, so an unpicked
		' list or an unpicked insertion language skips the insert.
		If Me.list.CurrentSelection < 0 Or Me.langList.CurrentSelection < 0 Then Exit Function
		Dim textblock As String = Me.list.ItemText(Me.list.CurrentSelection)

		' The list holds text in the display language. translate receives that text and the column
		' of the insertion language.
		Dim translation As String = translate(textblock, getColumnName(Me.langList.ItemText(Me.langList.CurrentSelection)), "", True)
		oDoc.InsertNewNote2(translation, "", False, True, 10, 0, 0, 0, 0, 0, 0)

	End Function

	Private Sub PropertyManagerPage2Handler2_AfterClose() Implements SWPublished.IPropertyManagerPage2Handler2.AfterClose
		oDoc = Nothing
	End Sub

	Private Function PropertyManagerPage2Handler2_OnActiveXControlCreated(Id As Integer, Status As Boolean) As Integer Implements SWPublished.IPropertyManagerPage2Handler2.OnActiveXControlCreated
	End Function

	''' <summary>
	''' Only the search button (id 4) acts. It reads the whole table ordered by the display language
	''' column, ignoring the range combobox, and filters the rows in memory with a % pattern.
	''' </summary>
	Private Sub PropertyManagerPage2Handler2_OnButtonPress(Id As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnButtonPress
		On Error GoTo errorhandler
		If Id = 4 Then
			Me.list.Clear()
			Dim column = getColumnName(dispLangList.ItemText(dispLangList.CurrentSelection))
			Dim sql As String, w As String

			sql = "SELECT * FROM tdictionary ORDER BY " & column
			trcMsg(sql)

			theDBConnection.connect()
			theDBConnection.query(sql)
			Do While theDBConnection.reader.Read
				w = theDBConnection.reader.Item(column) & "" ' a NULL cell reads as ""
				' An empty filter or a lone "%" keeps every row.
				If Me.filter.Text = "" Or Me.filter.Text = "%" Then
					Me.list.AddItems(w)
				Else
					' %text% keeps case-insensitive substring matches. For "%bolt%" (length 6),
					' Right gives "bolt%" and Left of length 4 gives "bolt", so "Hex Bolt M8"
					' matches. "%%" strips to "", which InStr finds at position 1, so every row
					' passes.
					If (Left(Me.filter.Text, 1) = "%") And (Right(Me.filter.Text, 1) = "%") Then
						If InStr(1, LCase(w), LCase(Left(Right(Me.filter.Text, Len(Me.filter.Text) - 1), Len(Me.filter.Text) - 2))) Then Me.list.AddItems(w)
					ElseIf (Right(Me.filter.Text, 1) = "%") Then
						If LCase(Left(w, Len(Me.filter.Text) - 1)) = LCase(Left(Me.filter.Text, Len(Me.filter.Text) - 1)) Then Me.list.AddItems(w)
					ElseIf (Left(Me.filter.Text, 1) = "%") Then
						If LCase(Right(w, Len(Me.filter.Text) - 1)) = LCase(Right(Me.filter.Text, Len(Me.filter.Text) - 1)) Then Me.list.AddItems(w)
					ElseIf w = Me.filter.Text Then
						Me.list.AddItems(w)
					End If

				End If
			Loop
			theDBConnection.disconnect()
		End If
		Exit Sub
errorhandler:
		' Closes the connection that a failed query or read left open.
		theDBConnection.disconnect()
		errMsg(Err, "PMHInsert", "search()")
	End Sub

	Private Sub PropertyManagerPage2Handler2_OnCheckboxCheck(Id As Integer, Checked As Boolean) Implements SWPublished.IPropertyManagerPage2Handler2.OnCheckboxCheck
	End Sub

	Private Sub PropertyManagerPage2Handler2_OnClose(Reason As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnClose
		Me.oDoc = Nothing
	End Sub

	Private Sub PropertyManagerPage2Handler2_OnComboboxEditChanged(Id As Integer, Text As String) Implements SWPublished.IPropertyManagerPage2Handler2.OnComboboxEditChanged
	End Sub

	''' <summary>
	''' A change in the range (100) or in the display language (14) reloads the list with the
	''' current pair. The insertion language (13) needs no reload because it only affects the notes.
	''' </summary>
	Private Sub PropertyManagerPage2Handler2_OnComboboxSelectionChanged(Id As Integer, Item As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnComboboxSelectionChanged
		On Error GoTo errorhandler
		If Id = 100 Then
			fillDictList(getColumnName(Me.dispLangList.ItemText(Me.dispLangList.CurrentSelection)), Me.range.ItemText(Me.range.CurrentSelection))
		ElseIf Id = 14 Then
			fillDictList(getColumnName(Me.dispLangList.ItemText(Me.dispLangList.CurrentSelection)), Me.range.ItemText(Me.range.CurrentSelection))
		End If
		Exit Sub
' fillDictList has no error handler of its own, so a failure inside it lands here and the
' connection is closed.
errorhandler:
		theDBConnection.disconnect()
		errMsg(Err, "PMHInsert", "range()")
	End Sub

	''' <summary>
	''' Replaces the list with the dispLang column of tdictionary, sorted by that column and
	''' optionally restricted to one range. dispLang is placed into the SQL and the reader as a
	''' column name, so it has to name an existing column.
	''' </summary>
	Private Sub fillDictList(ByRef dispLang As String, ByRef range As String)
		trcMsg("fillDict(range = " & range & " dispLang = " & dispLang)
		Me.list.Clear()
		theDBConnection.connect()
		If range = "%" Then
			trcMsg("SELECT * FROM tdictionary ORDER BY " & dispLang)
			theDBConnection.query("SELECT * FROM tdictionary ORDER BY " & dispLang)
		Else
			trcMsg("SELECT * FROM tdictionary WHERE range = '" & Replace(range, "'", "''") & "' ORDER BY " & dispLang)
			' Quotes in the range are doubled for the SQL literal, so a range 10'x becomes
			' '10''x'.
			theDBConnection.query("SELECT * FROM tdictionary WHERE range = '" & Replace(range, "'", "''") & "' ORDER BY " & dispLang)
		End If

		Do While theDBConnection.reader.Read
			Me.list.AddItems(theDBConnection.reader.Item(dispLang))
		Loop

		theDBConnection.disconnect()
	End Sub

	Private Sub PropertyManagerPage2Handler2_OnGroupCheck(Id As Integer, Checked As Boolean) Implements SWPublished.IPropertyManagerPage2Handler2.OnGroupCheck
	End Sub

	Private Sub PropertyManagerPage2Handler2_OnGroupExpand(Id As Integer, Expanded As Boolean) Implements SWPublished.IPropertyManagerPage2Handler2.OnGroupExpand
	End Sub

	Private Function PropertyManagerPage2Handler2_OnHelp() As Boolean Implements SWPublished.IPropertyManagerPage2Handler2.OnHelp
		' The path is wrapped in quotes so that a home path containing spaces still reaches hh.exe
		' as one argument.
		trcMsg("hh.exe " & prefHomePath & "\doc\manual.chm")
		Shell("hh.exe """ & prefHomePath & "\doc\manual.chm""", AppWinStyle.NormalFocus)
	End Function

	''' <summary>
	''' The page has only one listbox, so Id is not checked. The picked text is echoed to the status
	''' bar and to the word label.
	''' </summary>
	Private Sub PropertyManagerPage2Handler2_OnListboxSelectionChanged(Id As Integer, Item As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnListboxSelectionChanged
		theApp.Frame.SetStatusBarText(Me.list.ItemText(Item))
		Me.word.Caption = Me.list.ItemText(Item)
	End Sub

	Private Function PropertyManagerPage2Handler2_OnNextPage() As Boolean Implements SWPublished.IPropertyManagerPage2Handler2.OnNextPage
	End Function

	Private Sub PropertyManagerPage2Handler2_OnNumberboxChanged(Id As Integer, Value As Double) Implements SWPublished.IPropertyManagerPage2Handler2.OnNumberboxChanged
	End Sub

	Private Sub PropertyManagerPage2Handler2_OnOptionCheck(Id As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnOptionCheck
	End Sub

	Private Function PropertyManagerPage2Handler2_OnPreviousPage() As Boolean Implements SWPublished.IPropertyManagerPage2Handler2.OnPreviousPage
	End Function

	Private Sub PropertyManagerPage2Handler2_OnSelectionboxCalloutCreated(Id As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnSelectionboxCalloutCreated
	End Sub

	Private Sub PropertyManagerPage2Handler2_OnSelectionboxCalloutDestroyed(Id As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnSelectionboxCalloutDestroyed
	End Sub

	Private Sub PropertyManagerPage2Handler2_OnSelectionboxFocusChanged(Id As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnSelectionboxFocusChanged
	End Sub

	Private Sub PropertyManagerPage2Handler2_OnSelectionboxListChanged(Id As Integer, Count As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnSelectionboxListChanged
	End Sub

	Private Sub PropertyManagerPage2Handler2_OnTextboxChanged(Id As Integer, Text As String) Implements SWPublished.IPropertyManagerPage2Handler2.OnTextboxChanged

	End Sub
End Class

''' <summary>
''' Handler for the add-word page. OnClose copies the close reason, the selection count and the
''' language into fields, because AfterClose receives no arguments and works from those fields.
''' </summary>
Public Class PMHAddWord
	Implements SWPublished.PropertyManagerPage2Handler2

    Private propMan As PropertyManagerPage2
	Private groupLan As PropertyManagerPageGroup
	''' <summary>
	''' A selection box limited by SetSelectionFilters in initPage. Its item count at close decides
	''' whether AfterClose reads the selection.
	''' </summary>
	Private sel As PropertyManagerPageSelectionbox
	Private langList As PropertyManagerPageCombobox
	''' <summary>
	''' The index of the chosen language in langList. It is used directly as the index into
	''' frmEntry's txt fields, so those fields have to follow the prefLanguages order.
	''' </summary>
	Private nLang As Short
	Private sLang As String
	Private nReason As Integer
	Private nSelCnt As Integer

	Public WithEvents oDoc As DrawingDoc

	''' <summary>
	''' Builds the page on first use. Unlike PMHInsert.show, nothing is refreshed on later calls.
	''' </summary>
	Public Sub show()
		If propMan Is Nothing Then
			initPage()
		End If
		propMan.Show()
	End Sub

	Public Sub initPage()
		Dim errors As Integer


		propMan = theApp.CreatePropertyManagerPage("Textblock", 11, Me, errors)

		propMan.SetMessage(lstrInsertMessage, 3)

		'selection
		groupLan = propMan.AddGroupBox(12, lstrLanguage, swAddGroupBoxOptions_e.swGroupBoxOptions_Visible Or swAddGroupBoxOptions_e.swGroupBoxOptions_Expanded)
		sel = groupLan.AddControl(14, swPropertyManagerPageControlType_e.swControlType_Selectionbox, "Protokoll schreiben", swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled, "Auswahl")
		sel.Height = 80

		' Only entities of these type codes can be picked into the box.
		sel.SetSelectionFilters(New Integer() {
			15,
			114,
			13,
			14,
			35,
			38,
			98
		})


		langList = groupLan.AddControl(13, swPropertyManagerPageControlType_e.swControlType_Combobox, lstrLangToInsert, swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled Or swAddControlOptions_e.swControlOptions_SmallGapAbove, "Sprache")
		Dim i As Short
		For i = 0 To prefNoOfLanguages - 1
			langList.AddItems(prefLanguages(i).name)
		Next i

	End Sub

	''' <summary>
	''' Acts only for reason 1, which the trace names the Okay close, and only when the selection
	''' box held items at close.
	''' </summary>
	Private Sub PropertyManagerPage2Handler2_AfterClose() Implements SWPublished.IPropertyManagerPage2Handler2.AfterClose
		On Error GoTo errorhandler
		trcMsg("PropertyManagerPage2Handler2_AfterClose: Reason = ...")

		Select Case nReason
			Case 1
				trcMsg("Reason = swPropertyManagerPageClose_Okay")
				If nSelCnt > 0 Then
					' CObj makes SelectionManager a late-bound call that is resolved at run time.
					Dim mgr As SelectionMgr = CObj(oDoc).SelectionManager
					Dim i As Short
					Dim text As String
					Dim o As Object
					Dim texte As Hashtable

					trcMsg("selCnt = " & nSelCnt)
					' Selection manager indexes start at 1. The loop walks the manager's own
					' count, which can differ from nSelCnt taken from the selection box.
					For i = 1 To mgr.GetSelectedObjectCount()

						trcMsg("selTyp = " & mgr.GetSelectedObjectType3(i, 0))
						texte = getTextFromObject(mgr.GetSelectedObject5(i))
						trcMsg("Texte: " & texte.Count)

						For Each o In texte.Values
							text = CStr(o)
							' Each text missing from the chosen language's column opens a modal
							' frmEntry in insert mode, prefilled with that text, one dialog after
							' another.
							If Not existsWord(text, getColumnName(Me.sLang)) Then
								Dim entry As New frmEntry
								entry.mode = "insert"
								entry.clearField()
								trcMsg("langIndex = " & nLang)
								entry.txt(nLang).Text = CStr(o)

								entry.ShowDialog()
							End If
						Next
					Next

				End If
				trcMsg("Set oDoc = Nothing")
				Me.oDoc = Nothing
		End Select
		' oDoc is cleared on every exit, including the error path, which unhooks its WithEvents
		' handlers.
		Me.oDoc = Nothing
		Exit Sub
errorhandler:
		Me.oDoc = Nothing
		errMsg(Err, "PMHAddWord", "AfterClose")
	End Sub

	Private Function PropertyManagerPage2Handler2_OnActiveXControlCreated(Id As Integer, Status As Boolean) As Integer Implements SWPublished.IPropertyManagerPage2Handler2.OnActiveXControlCreated
	End Function

	Private Sub PropertyManagerPage2Handler2_OnButtonPress(Id As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnButtonPress

	End Sub

	Private Sub PropertyManagerPage2Handler2_OnCheckboxCheck(Id As Integer, Checked As Boolean) Implements SWPublished.IPropertyManagerPage2Handler2.OnCheckboxCheck
	End Sub

	''' <summary>
	''' Runs before AfterClose and reads the controls while the page is still open. With no language
	''' picked, nLang becomes -1.
	''' </summary>
	Private Sub PropertyManagerPage2Handler2_OnClose(Reason As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnClose
		Me.nReason = Reason
		Me.nSelCnt = Me.sel.ItemCount
		Me.nLang = langList.CurrentSelection
		Me.sLang = langList.ItemText(langList.CurrentSelection)

	End Sub

	Private Sub PropertyManagerPage2Handler2_OnComboboxEditChanged(Id As Integer, Text As String) Implements SWPublished.IPropertyManagerPage2Handler2.OnComboboxEditChanged

	End Sub

	Private Sub PropertyManagerPage2Handler2_OnComboboxSelectionChanged(Id As Integer, Item As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnComboboxSelectionChanged

	End Sub

	Private Sub PropertyManagerPage2Handler2_OnGroupCheck(Id As Integer, Checked As Boolean) Implements SWPublished.IPropertyManagerPage2Handler2.OnGroupCheck

	End Sub

	Private Sub PropertyManagerPage2Handler2_OnGroupExpand(Id As Integer, Expanded As Boolean) Implements SWPublished.IPropertyManagerPage2Handler2.OnGroupExpand
	End Sub

	Private Function PropertyManagerPage2Handler2_OnHelp() As Boolean Implements SWPublished.IPropertyManagerPage2Handler2.OnHelp
		trcMsg("hh.exe " & prefHomePath & "\doc\manual.chm")
		Shell("hh.exe """ & prefHomePath & "\doc\manual.chm""", AppWinStyle.NormalFocus)
	End Function

	Private Sub PropertyManagerPage2Handler2_OnListboxSelectionChanged(Id As Integer, Item As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnListboxSelectionChanged

	End Sub

	Private Function PropertyManagerPage2Handler2_OnNextPage() As Boolean Implements SWPublished.IPropertyManagerPage2Handler2.OnNextPage
	End Function

	Private Sub PropertyManagerPage2Handler2_OnNumberboxChanged(Id As Integer, Value As Double) Implements SWPublished.IPropertyManagerPage2Handler2.OnNumberboxChanged

	End Sub

	Private Sub PropertyManagerPage2Handler2_OnOptionCheck(Id As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnOptionCheck
	End Sub

	Private Function PropertyManagerPage2Handler2_OnPreviousPage() As Boolean Implements SWPublished.IPropertyManagerPage2Handler2.OnPreviousPage
	End Function

	Private Sub PropertyManagerPage2Handler2_OnSelectionboxCalloutCreated(Id As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnSelectionboxCalloutCreated

	End Sub

	Private Sub PropertyManagerPage2Handler2_OnSelectionboxCalloutDestroyed(Id As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnSelectionboxCalloutDestroyed
	End Sub

	Private Sub PropertyManagerPage2Handler2_OnSelectionboxFocusChanged(Id As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnSelectionboxFocusChanged
	End Sub

	Private Sub PropertyManagerPage2Handler2_OnSelectionboxListChanged(Id As Integer, Count As Integer) Implements SWPublished.IPropertyManagerPage2Handler2.OnSelectionboxListChanged
	End Sub

	Private Sub PropertyManagerPage2Handler2_OnTextboxChanged(Id As Integer, Text As String) Implements SWPublished.IPropertyManagerPage2Handler2.OnTextboxChanged

	End Sub


End Class
