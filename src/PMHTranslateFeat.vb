' Shows a SolidWorks PropertyManager page that collects translation options for the open drawing
' and, when the page is closed with OK, translates the drawing, can save every sheet as a TIFF
' file, and writes a protocol of texts that could not be translated. Control runs from show, which
' builds the page once through initPage, to onClose, which copies the control states into private
' fields, and then to afterClose, which acts on those fields. The caller must set oDoc before
' show, because afterClose works on that document and clears it again. The shared theProtFile
' writer and the transProps flag are set here and used outside this class.
Option Strict Off
Option Explicit On

Imports SldWorks
Imports SWPublished
Imports SwConst

''' <summary>
''' Passing Me to CreatePropertyManagerPage makes this instance the page's handler, so SolidWorks
''' calls OnClose first and AfterClose afterwards.
''' </summary>
Public Class PMHTranslateFeat
    Implements PropertyManagerPage2Handler2
    ' diese Eigenschaft enthält die PropertyManagerPage-Instanz von SolidWorks
    Dim propMan As PropertyManagerPage2
    ' diese Eigenschaft enthält die Controls
    Dim group As PropertyManagerPageGroup
    Dim groupSel As PropertyManagerPageGroup
    Dim groupOpt As PropertyManagerPageGroup
    Dim protocol As PropertyManagerPageCheckbox
    Dim props As PropertyManagerPageCheckbox 'Properties
    Dim propsExt As PropertyManagerPageCheckbox 'Properties (Extras)
    Dim explode As PropertyManagerPageCheckbox 'Explode assembly
    Dim tiff As PropertyManagerPageCheckbox
    Dim setLan As PropertyManagerPageCheckbox
    Dim sel As PropertyManagerPageSelectionbox
    Dim list As PropertyManagerPageListbox
    Dim groupLan As PropertyManagerPageGroup
    Dim transAll As PropertyManagerPageCheckbox
    Dim langList As PropertyManagerPageCombobox
    Dim singleLangList As PropertyManagerPageCombobox
    Dim transSingleLang As PropertyManagerPageCheckbox
    Dim groupExt As PropertyManagerPageGroup
    ''' <summary>
    ''' The following fields hold a copy of the control states taken in onClose, which afterClose
    ''' reads once the page has closed.
    ''' </summary>
    Dim bTiff As Boolean
    Dim bTransAll As Boolean
    Dim bTransSingleLan As Boolean
    ''' <summary>
    ''' Close reason saved by onClose; afterClose does its work only when it equals
    ''' swPropertyManagerPageClose_Okay.
    ''' </summary>
    Dim nReason As Integer
    Dim sLangList As String
    Dim sSingleLang As String
    Dim bProtocol As Boolean
    Dim bOpt1 As Boolean
    Dim bOpt2 As Boolean
    ''' <summary>
    ''' Must point to the drawing before show is called; afterClose sets it to Nothing on every
    ''' path, so it has to be set again for each run.
    ''' </summary>
    Public oDoc As ModelDoc2

    ' diese Methode zeigt die PropertyManagerPage an
    Public Sub show()
        ' The licence check runs only for the licence server type; a non-empty status is shown and
        ' the page is not opened.
        If prefLicenceType = "Lizenzserver" Then
            Dim sStatus As String
            sStatus = refreshOrReConnect() 'test, ob die Lizenz noch gültig ist
            If sStatus <> "" Then
                MsgBox(sStatus)
                Exit Sub
            End If
        End If

        ' Later calls reuse the same page, so the controls keep their states from the previous
        ' run.
        If propMan Is Nothing Then
            initPage()
        End If
        ' Each time the page is shown, the target language list is reset to item index 1, whatever
        ' was picked before.
        langList.CurrentSelection = 1
        propMan.Show()
    End Sub

    ' diese Methode initialisiert die PropertyManagerPage
    Public Sub initPage()
        ' errs receives the error code from CreatePropertyManagerPage.
        Dim errs As Integer

        ' die PropertyManagerPage erstellen und Titelleiste, buttonFlags hinzufügen
        propMan = theApp.CreatePropertyManagerPage(lstrTranslate, swPropertyManagerPageOptions_e.swPropertyManagerOptions_CancelButton + swPropertyManagerPageOptions_e.swPropertyManagerOptions_OkayButton, Me, errs)

        propMan.SetMessage(lstrTransMessage, 3)

        ' onClose reads the controls through these fields and never by id, so the ids given to
        ' AddGroupBox and AddControl are not used anywhere else in this class.
        group = propMan.AddGroupBox(0, lstrCurLang, swAddGroupBoxOptions_e.swGroupBoxOptions_Expanded + swAddGroupBoxOptions_e.swGroupBoxOptions_Visible)

        Dim object_selection(3) As Object
        object_selection(1) = swSelectType_e.swSelBLOCKINST
        object_selection(2) = swSelectType_e.swSelDIMENSIONS
        object_selection(3) = swSelectType_e.swSelSFSYMBOLS

        groupLan = propMan.AddGroupBox(2, lstrNewLanguage, swAddGroupBoxOptions_e.swGroupBoxOptions_Expanded + swAddGroupBoxOptions_e.swGroupBoxOptions_Visible)
        ' The item texts are language names; onClose later reads the selected text and afterClose
        ' turns it into a column name with getColumnName.
        langList = groupLan.AddControl(13, swPropertyManagerPageControlType_e.swControlType_Combobox, lstrLangToInsert, swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled Or swAddControlOptions_e.swControlOptions_SmallGapAbove, "Sprache")
        ' Fills in the first prefNoOfLanguages entries of prefLanguages, indexed from 0; if the
        ' count is 0, the list stays empty.
        For i As Int16 = 0 To prefNoOfLanguages - 1
            langList.AddItems(prefLanguages(i).name)
        Next

        groupOpt = propMan.AddGroupBox(11, "Optionen", swAddGroupBoxOptions_e.swGroupBoxOptions_Expanded + swAddGroupBoxOptions_e.swGroupBoxOptions_Visible)
        tiff = groupOpt.AddControl(15, swPropertyManagerPageControlType_e.swControlType_Checkbox, lstrCreateTiff, swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled, "Tiff erzeugen")
        props = groupOpt.AddControl(16, swPropertyManagerPageControlType_e.swControlType_Checkbox, lstrTransVars, swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled, "Platzhalter übersetzen")
        transAll = groupOpt.AddControl(13, swPropertyManagerPageControlType_e.swControlType_Checkbox, lstrTransCompleteDrw, swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled, "Alles übersetzen")
        ' Starts checked, so the drawing is translated unless the user clears this box.
        transAll.Checked = True

        ' Added without the Expanded option, unlike the groups above.
        groupExt = propMan.AddGroupBox(17, "Extras", swAddGroupBoxOptions_e.swGroupBoxOptions_Visible)
        protocol = groupExt.AddControl(12, swPropertyManagerPageControlType_e.swControlType_Checkbox, lstrProtocol, swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled, "Protkoll")
        propsExt = groupExt.AddControl(16, swPropertyManagerPageControlType_e.swControlType_Checkbox, lstrTransVars, swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Visible Or swAddControlOptions_e.swControlOptions_Enabled, "Platzhalter umwandeln")
        ' This control, singleLangList and setLan are added with the Enabled option only, without
        ' swControlOptions_Visible.
        transSingleLang = groupExt.AddControl(14, swPropertyManagerPageControlType_e.swControlType_Checkbox, "Einzelne Sprache", swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Enabled, "Einzelne Sprache übersetzen")
        singleLangList = groupExt.AddControl(15, swPropertyManagerPageControlType_e.swControlType_Combobox, "", swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Enabled Or swAddControlOptions_e.swControlOptions_SmallGapAbove, "Einzelne Sprache, die übersetzt werden soll")
        For i As Int16 = 0 To prefNoOfLanguages - 1
            singleLangList.AddItems(prefLanguages(i).name)
        Next
        setLan = groupExt.AddControl(16, swPropertyManagerPageControlType_e.swControlType_Checkbox, "Sprache setzen", swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, swAddControlOptions_e.swControlOptions_Enabled, "Sprache setzen")

    End Sub ' initPage

    ''' <summary>
    ''' Runs after the page has closed; with any reason other than OK it only releases oDoc.
    ''' </summary>
    Private Sub afterClose() Implements PropertyManagerPage2Handler2.AfterClose
        Dim longstatus As Integer
        Dim longwarnings As Integer
        On Error GoTo errHandler

        trcMsg("PropertyManagerPage2Handler2_AfterClose: Reason = ...")
        If nReason = swPropertyManagerPageCloseReasons_e.swPropertyManagerPageClose_Okay Then
            trcMsg("Reason = swPropertyManagerPageClose_Okay")

            Dim sLangListOut As String

            trcMsg("protokoll: " & prefHomePath & "\log\protokoll.txt")
            ' FileMode.Create truncates the log, so each run lists only its own untranslated
            ' texts. The file must be open before translateDrw runs; the one initGlobalVars opened on
            ' the same path is closed first, as it holds the file.
            If theProtFile IsNot Nothing Then theProtFile.Close()
            ' FileStream throws if the log folder under prefHomePath does not exist, and the error
            ' handler below then takes over.
            theProtFile = New System.IO.StreamWriter(New System.IO.FileStream(prefHomePath & "\log\protokoll.txt", IO.FileMode.Create))
            theProtFile.WriteLine("Folgende Texte konnten nicht übersetzt werden:")

            'translate prp's too if desired  
            trcMsg("transAll." & bTransAll)
            ' The target column comes from the language chosen in the first list; the second
            ' argument is empty unless single-language translation was checked. For example, with
            ' single language checked and language X chosen, translateDrw receives
            ' getColumnName(X) as its third argument.
            If bTransAll = True Then
                If bTransSingleLan Then
                    sLangListOut = getColumnName(sSingleLang)
                Else
                    sLangListOut = ""
                End If

                translateDrw(oDoc, getColumnName(sLangList), sLangListOut)
            End If

            trcMsg("tiff." & bTiff)
            ' Saves one TIFF per sheet, named after the drawing plus the sheet index: a drawing
            ' a.SLDDRW in folder D with two sheets gives D\a-0.tif and D\a-1.tif.
            If bTiff = True Then     ' CreateTiff
                Dim sSheets As Object
                sSheets = oDoc.GetSheetNames
                ' GetSheetNames returns an array, and UBound gives the highest index, so each
                ' sheet is handled once, starting at index 0.
                For i As Int16 = 0 To UBound(sSheets)
                    trcMsg("Tiff aus Blatt: " + sSheets(i))
                    ' The sheet is activated before SaveAs4 so that each numbered file is written
                    ' while that sheet is active.
                    oDoc.ActivateSheet(sSheets(i))
                    Dim sFile As String
                    sFile = IO.Directory.GetParent(oDoc.GetPathName()).FullName & "\" & GetFileNameNoExt(oDoc.GetPathName()) & "-" & i & ".tif"
                    trcMsg("saveAs: " & sFile)
                    oDoc.SaveAs4(sFile, swSaveAsVersion_e.swSaveAsCurrentVersion, swSaveAsOptions_e.swSaveAsOptions_Silent, longstatus, longwarnings)
                Next
            End If

            ' Closing flushes the protocol lines to disk before notepad opens the file below, and
            ' sets the shared writer back to Nothing.
            If Not theProtFile Is Nothing Then
                theProtFile.Close()
                theProtFile = Nothing
            Else
                trcMsg("theProtFile is Nothing")
            End If

            If bProtocol = True Then
                trcMsg("Call Shell('notepad " & prefHomePath & "\log\protokoll.txt')")
                ' The path is quoted so that a home path with spaces still reaches notepad as one
                ' argument; Shell starts notepad and does not wait for it.
                Shell("notepad """ & prefHomePath & "\log\protokoll.txt""")
            End If

            trcMsg("Set oDoc = Nothing")
            oDoc = Nothing
        End If


        ' Reached for every close reason, so oDoc is released even when the page was cancelled.
        oDoc = Nothing

        Exit Sub

' Any runtime error above ends the remaining steps, releases oDoc, is reported through errMsg and
' shown, and closes the protocol file, so that its lines are written and the file is free again.
errHandler:
        oDoc = Nothing
        errMsg(Err, "PMHTranslate", "AfterClose")
        MsgBox(Err.Description)
        If Not theProtFile Is Nothing Then
            theProtFile.Close()
            theProtFile = Nothing
        End If
    End Sub

    ''' <summary>
    ''' This handler and the other empty ones below are here only to complete the interface; the
    ''' functions among them return the default value of their type.
    ''' </summary>
    Private Function onActiveXControlCreated(id As Integer, status As Boolean) As Integer Implements PropertyManagerPage2Handler2.OnActiveXControlCreated

    End Function

    Private Sub onButtonPress(id As Integer) Implements PropertyManagerPage2Handler2.OnButtonPress

    End Sub

    Private Sub onCheckboxCheck(id As Integer, Checked As Boolean) Implements PropertyManagerPage2Handler2.OnCheckboxCheck


    End Sub

    ''' <summary>
    ''' Runs while the page's controls can still be read; their states are copied here because
    ''' afterClose works only from these fields.
    ''' </summary>
    Private Sub onClose(reason As Integer) Implements PropertyManagerPage2Handler2.OnClose

        ' With Resume Next, a failed read moves on to the next statement, and any field not yet
        ' assigned keeps its value from the previous run.
        On Error Resume Next
        trcMsg("PropertyManagerPage2Handler2_OnClose: Reason = ...")
        nReason = reason ' set reason for later processing

        ' transProps is shared outside this class and becomes True if either placeholder checkbox
        ' is checked, the one under Options or the one under Extras.
        transProps = props.Checked Or propsExt.Checked
        bTransAll = transAll.Checked
        bTransSingleLan = transSingleLang.Checked
        ' ItemText of CurrentSelection gives the displayed language name, which afterClose passes
        ' on to getColumnName.
        sSingleLang = singleLangList.ItemText(singleLangList.CurrentSelection)
        sLangList = langList.ItemText(langList.CurrentSelection)
        bTiff = tiff.Checked
        bProtocol = protocol.Checked

        trcMsg("PropertyManagerPage2Handler2_OnClose.")
    End Sub

    Private Sub onComboboxEditChanged(id As Integer, text As String) Implements PropertyManagerPage2Handler2.OnComboboxEditChanged

    End Sub

    Private Sub onComboboxSelectionChanged(id As Integer, item As Integer) Implements PropertyManagerPage2Handler2.OnComboboxSelectionChanged

    End Sub

    Private Sub onGroupCheck(id As Integer, Checked As Boolean) Implements PropertyManagerPage2Handler2.OnGroupCheck

    End Sub

    Private Sub onGroupExpand(id As Integer, expanded As Boolean) Implements PropertyManagerPage2Handler2.OnGroupExpand

    End Sub

    ''' <summary>
    ''' Opens the manual with hh.exe in a normal, focused window; the path is quoted so that spaces
    ''' in prefHomePath still work.
    ''' </summary>
    Private Function onHelp() As Boolean Implements PropertyManagerPage2Handler2.OnHelp

        trcMsg("hh.exe " & prefHomePath & "\doc\manual.chm")
        Shell("hh.exe """ & prefHomePath & "\doc\manual.chm""", AppWinStyle.NormalFocus)
    End Function

    Private Sub onListboxSelectionChanged(id As Integer, item As Integer) Implements PropertyManagerPage2Handler2.OnListboxSelectionChanged

    End Sub

    Private Function onNextPage() As Boolean Implements PropertyManagerPage2Handler2.OnNextPage

    End Function

    Private Sub onNumberboxChanged(id As Integer, value As Double) Implements PropertyManagerPage2Handler2.OnNumberboxChanged

    End Sub

    Private Sub onOptionCheck(id As Integer) Implements PropertyManagerPage2Handler2.OnOptionCheck

    End Sub

    Private Function onPreviousPage() As Boolean Implements PropertyManagerPage2Handler2.OnPreviousPage

    End Function

    Private Sub onSelectionboxCalloutCreated(id As Integer) Implements PropertyManagerPage2Handler2.OnSelectionboxCalloutCreated

    End Sub

    Private Sub onSelectionboxCalloutDestroyed(id As Integer) Implements PropertyManagerPage2Handler2.OnSelectionboxCalloutDestroyed

    End Sub

    Private Sub onSelectionboxFocusChanged(id As Integer) Implements PropertyManagerPage2Handler2.OnSelectionboxFocusChanged

    End Sub

    Private Sub onSelectionboxListChanged(id As Integer, count As Integer) Implements PropertyManagerPage2Handler2.OnSelectionboxListChanged

    End Sub

    Private Sub onTextboxChanged(id As Integer, text As String) Implements PropertyManagerPage2Handler2.OnTextboxChanged

    End Sub

End Class
