' Runs a SolidWorks PropertyManager page that asks which drawing objects to translate, into which
' language, and with which extras. Then it translates the drawing or the chosen objects, rebuilds
' it, and can export each sheet as a TIFF. show builds the page once through initPage and displays
' it. OnClose copies every control value into private fields, and AfterClose does the work from
' those fields, because the controls are read only in OnClose. OnCheckboxCheck and OnGroupExpand
' keep the "translate all" checkbox and the expansion of the selection group in step. Shared
' module state is used throughout: prefLanguages, theApp, theProtFile and transProps.
Option Strict Off
Option Compare Binary

Imports SWPublished
Imports SldWorks
Imports SwConst
Imports System.IO
Imports System.Runtime.InteropServices.Marshal


''' <summary>
''' Handler object for the translation page; SolidWorks calls back into the
''' PropertyManagerPage2Handler2 members below while the page is open and after it closes.
''' </summary>
Public Class PMHTranslate
    Implements PropertyManagerPage2Handler2

    Private propMan As PropertyManagerPage2

    Private groupSel As PropertyManagerPageGroup
    Private groupOpt As PropertyManagerPageGroup
    Private protocol As PropertyManagerPageCheckbox
    Private props As PropertyManagerPageCheckbox
    Private propsExt As PropertyManagerPageCheckbox
    Private explode As PropertyManagerPageCheckbox
    Private tiff As PropertyManagerPageCheckbox
    Private sel As PropertyManagerPageSelectionbox
    Private list As PropertyManagerPageListbox
    Private groupLan As PropertyManagerPageGroup
    Private transAll As PropertyManagerPageCheckbox
    Private langList As PropertyManagerPageCombobox
    Private singleLangList As PropertyManagerPageCombobox
    Private transSingleLang As PropertyManagerPageCheckbox
    Private groupExt As PropertyManagerPageGroup

    ''' <summary>
    ''' Snapshot fields: OnClose fills them from the page controls and AfterClose reads them, so the
    ''' order OnClose then AfterClose is required.
    ''' </summary>
    Private bTiff As Boolean
    Private bTransAll As Boolean
    Private bTransSingleLan As Boolean

    ''' <summary>
    ''' Close reason saved by OnClose; AfterClose translates only when it equals the Okay reason.
    ''' </summary>
    Private nReason As Integer

    Private sLangList As String
    Private sSingleLang As String
    Private bProtocol As Boolean
    Private bOpt1 As Boolean
    Private bOpt2 As Boolean
    Private nSelCnt As Short

    ''' <summary>
    ''' Drawing to translate; it must be set before the page closes with OK, and AfterClose releases
    ''' it on both the normal and the error path.
    ''' </summary>
    Public WithEvents oDoc As SldWorks.DrawingDoc

    Public Sub show()
        Dim selFilters(6) As Integer
        ' With the license-server setting, a non-empty string from refreshOrReConnect is treated
        ' as an error text: it is shown and the page does not open.
        If prefLicenceType = "Lizenzserver" Then
            Dim sResult As String = refreshOrReConnect()
            If Not sResult = "" Then
                MsgBox(sResult)
                Exit Sub
            End If
        End If
        ' The page and its controls are built only on the first call; later calls reuse them and
        ' reset only the language choice and the filters below.
        If propMan Is Nothing Then initPage()
        ' Preselects the combobox item at index 1, which by the fill order in initPage is
        ' prefLanguages(1).
        langList.CurrentSelection = 1
        ' Seven selection-type codes restrict what the selection box accepts; they are applied on
        ' every show.
        selFilters(0) = 15
        selFilters(1) = 114
        selFilters(2) = 13
        selFilters(3) = 14
        selFilters(4) = 35
        selFilters(5) = 38
        selFilters(6) = 98
        sel.SetSelectionFilters(selFilters)
        propMan.Show()

    End Sub

    Public Sub initPage()

        ' First receives the status output of CreatePropertyManagerPage, then is reused as the
        ' loop index for filling both language lists.
        Dim il As Integer

        ' Create property manager page
        propMan = theApp.CreatePropertyManagerPage(lstrTranslate, swPropertyManagerPageOptions_e.swPropertyManagerOptions_OkayButton _
            + swPropertyManagerPageOptions_e.swPropertyManagerOptions_CancelButton,
                                                   Me, il)
        ' Add a message to be displayed on the PropertyManager page
        propMan.SetMessage(lstrTransMessage, _
            swPropertyManagerPageMessageVisibility.swImportantMessageBox)

        ' Add a group box to the PropertyManager page
        groupSel = propMan.AddGroupBox(8, "Auswahl", _
            swAddGroupBoxOptions_e.swGroupBoxOptions_Expanded _
            + swAddGroupBoxOptions_e.swGroupBoxOptions_Visible)
        ' Add an selectionboxto the group
        sel = groupSel.AddControl(10, _
            swPropertyManagerPageControlType_e.swControlType_Selectionbox, "Protokoll schreiben", _
             swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, _
             swAddControlOptions_e.swControlOptions_Enabled + _
             swAddControlOptions_e.swControlOptions_Visible, "Auswahl")
        ' Gives the selection box room for several entries.
        sel.Height = 80


        ' Add language-group to the PropertyManager page
        groupLan = propMan.AddGroupBox(2, lstrNewLanguage, _
        swAddGroupBoxOptions_e.swGroupBoxOptions_Expanded _
            + swAddGroupBoxOptions_e.swGroupBoxOptions_Visible)
        ' Add a combobox to the group
        langList = groupLan.AddControl(13, _
            swPropertyManagerPageControlType_e.swControlType_Combobox, lstrLangToInsert, _
             swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, _
             swAddControlOptions_e.swControlOptions_Enabled + _
            swAddControlOptions_e.swControlOptions_Visible + _
            swAddControlOptions_e.swControlOptions_SmallGapAbove, "Sprache")

        ' Items are added in the order of prefLanguages, so a combobox index equals the
        ' prefLanguages index. OnClose relies on this for singleLangList.
        For il = 0 To prefNoOfLanguages - 1
            langList.AddItems(prefLanguages(il).name)
        Next

        ' Add an option-group to the PropertyManager page
        groupOpt = propMan.AddGroupBox(11, "Optionen", _
            swAddGroupBoxOptions_e.swGroupBoxOptions_Expanded _
            + swAddGroupBoxOptions_e.swGroupBoxOptions_Visible)

        ' Add checkboxes to the group
        tiff = groupOpt.AddControl(15, _
            swPropertyManagerPageControlType_e.swControlType_Checkbox, lstrCreateTiff, _
            swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, _
            swAddControlOptions_e.swControlOptions_Enabled + _
            swAddControlOptions_e.swControlOptions_Visible,
            "Tiff erzeugen")

        ' OnClose reads this checkbox and its twin propsExt in the Extras group into transProps.
        props = groupOpt.AddControl(16, _
                  swPropertyManagerPageControlType_e.swControlType_Checkbox, lstrTransVars, _
                  swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, _
                  swAddControlOptions_e.swControlOptions_Enabled + _
                  swAddControlOptions_e.swControlOptions_Visible, "Platzhalter übersetzen")

        ' Control id 13 is the value OnCheckboxCheck reacts to, so checking this box collapses the
        ' selection group.
        transAll = groupOpt.AddControl(13, _
                 swPropertyManagerPageControlType_e.swControlType_Checkbox, lstrTransCompleteDrw,
                  swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, _
                 swAddControlOptions_e.swControlOptions_Enabled + _
                 swAddControlOptions_e.swControlOptions_Visible, "Alles übersetzen")

        ' Unlike the other groups, this one omits the Expanded option, so the Extras group is
        ' added without it.
        groupExt = propMan.AddGroupBox(17, "Extras", _
                               swAddGroupBoxOptions_e.swGroupBoxOptions_Visible)

        ' Add checkboxes to the group
        protocol = groupExt.AddControl(12, _
            swPropertyManagerPageControlType_e.swControlType_Checkbox, lstrProtocol,
            swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, _
            swAddControlOptions_e.swControlOptions_Enabled + _
            swAddControlOptions_e.swControlOptions_Visible, "Protkoll")

        propsExt = groupExt.AddControl(16, _
                    swPropertyManagerPageControlType_e.swControlType_Checkbox, lstrTransVars, _
                    swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, _
                    swAddControlOptions_e.swControlOptions_Enabled + _
                    swAddControlOptions_e.swControlOptions_Visible, "Platzhalter umwandeln")

        transSingleLang = groupExt.AddControl(14, _
           swPropertyManagerPageControlType_e.swControlType_Checkbox, "Einzelne Sprache", _
           swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, _
           swAddControlOptions_e.swControlOptions_Enabled + _
           swAddControlOptions_e.swControlOptions_Visible, "Einzelne Sprache übersetzen")

        ' Filled in the same prefLanguages order as langList, so OnClose can use its
        ' CurrentSelection directly as a prefLanguages index.
        singleLangList = groupExt.AddControl(15, _
            swPropertyManagerPageControlType_e.swControlType_Combobox, "", _
            swPropertyManagerPageControlLeftAlign_e.swControlAlign_LeftEdge, _
            swAddControlOptions_e.swControlOptions_Enabled + _
            swAddControlOptions_e.swControlOptions_Visible + _
            swAddControlOptions_e.swControlOptions_SmallGapAbove, "Einzelne Sprache, die übersetzt werden soll")

        For il = 0 To prefNoOfLanguages - 1
            singleLangList.AddItems(prefLanguages(il).name)
        Next


    End Sub


    Private Sub PropertyManagerPage2Handler2_AfterClose() Implements PropertyManagerPage2Handler2.AfterClose

        Dim errors As Integer
        Dim warnings As Integer
        trcMsg("PropertyManagerPage2Handler2_AfterClose: Reason = ...")
        Dim il As Integer
        Dim sName As String

        Dim sel As SldWorks.SelectionMgr
        Dim vSheetNames As Object

        Try

            ' Cancel or any other close reason skips all work and goes straight to releasing oDoc.
            If nReason = swPropertyManagerPageCloseReasons_e.swPropertyManagerPageClose_Okay Then
                trcMsg("Reason = swPropertyManagerPageClose_Okay")
                trcMsg("protokoll: " & prefHomePath & "\log\protokoll.txt")

                trcMsg("transAll." & bTransAll)

                ' The whole-drawing path passes the target column, resolved from the chosen
                ' language name, plus the optional single source language column.
                If bTransAll Then
                    translateDrw(oDoc, getColumnName(sLangList), sSingleLang)
                Else    ' gewählte Objekte übersetzen
                    ' The count from the page's selection box decides whether to act, but the
                    ' objects themselves are read from the document's selection manager, which is
                    ' indexed from 1.
                    If nSelCnt > 0 Then
                        sel = oDoc.SelectionManager
                        For il = 1 To sel.GetSelectedObjectCount()
                            translateObject(sel.GetSelectedObject5(il), getColumnName(sLangList), sSingleLang)
                        Next
                    End If

                End If
                ' One rebuild after all translations and before any TIFF export.
                oDoc.EditRebuild()

                trcMsg("tiff." & bTiff)

                If bTiff Then
                    vSheetNames = oDoc.GetSheetNames
                    ' Each sheet is activated before saving, so each file shows that sheet.
                    ' Example: drawing C:\p\A.SLDDRW with two sheets gives C:\p\A-0.tif and
                    ' C:\p\A-1.tif, with the index following GetSheetNames order.
                    For il = 0 To UBound(vSheetNames, 1)
                        trcMsg("Tiff aus Blatt: " + vSheetNames(il))
                        oDoc.ActivateSheet(vSheetNames(il))
                        sName = Directory.GetParent(oDoc.GetPathName).FullName & "\" & GetFileNameNoExt(oDoc.GetPathName()) & "-" & CStr(il) & ".tif"
                        trcMsg("saveAs: " & sName)
                        ' Saved silently; the error and warning codes returned here are not
                        ' examined.
                        oDoc.SaveAs4(sName, swSaveAsVersion_e.swSaveAsCurrentVersion, swSaveAsOptions_e.swSaveAsOptions_Silent, errors, warnings)
                    Next
                End If

                ' The shared log writer is closed and cleared here, before Notepad is started on
                ' the same log path.
                If theProtFile Is Nothing Then
                    trcMsg("theProtFile is Nothing")
                Else
                    theProtFile.Close()
                    theProtFile = Nothing
                End If

                If bProtocol Then
                    trcMsg("Call Shell('notepad " & prefHomePath & "\log\protokoll.txt')")
                    ' The path is wrapped in quotes so a home path containing spaces still reaches
                    ' Notepad as one argument.
                    Shell("notepad """ & prefHomePath & "\log\protokoll.txt""", AppWinStyle.MinimizedFocus)
                End If

                trcMsg("Set oDoc = Nothing")

                oDoc = Nothing

            End If

            ' Runs for every close reason, so the page never keeps the drawing after it closes.
            oDoc = Nothing
        Catch e As Exception
            ' On any failure, a note goes to the log if it is still open and the log is closed,
            ' oDoc is always released and the user is told.
            If theProtFile IsNot Nothing Then
                theProtFile.WriteLine("Folgende Texte konnten nicht übersetzt werden: PMHTranslate AfterClose")
                theProtFile.Close()
                theProtFile = Nothing
            End If
            oDoc = Nothing
            Debug.Print(e.Message)
            MsgBox(e.Message)
        End Try
    End Sub

    Private Function PropertyManagerPage2Handler2_OnActiveXControlCreated(ByVal Id As Integer, ByVal Status As Boolean) As Integer Implements PropertyManagerPage2Handler2.OnActiveXControlCreated

    End Function

    Private Sub PropertyManagerPage2Handler2_OnButtonPress(ByVal Id As Integer) Implements PropertyManagerPage2Handler2.OnButtonPress

    End Sub

    ''' <summary>
    ''' Only checkbox id 13 (transAll) is handled. Checking it collapses the selection group,
    ''' because the whole drawing will be translated; unchecking it expands the group again.
    ''' </summary>
    Private Sub PropertyManagerPage2Handler2_OnCheckboxCheck(ByVal Id As Integer, ByVal Checked As Boolean) Implements PropertyManagerPage2Handler2.OnCheckboxCheck

        If Id = 13 Then
            If Checked Then
                groupSel.Expanded = False
            Else
                groupSel.Expanded = True
            End If
        End If


    End Sub

    Private Sub PropertyManagerPage2Handler2_OnClose(ByVal Reason As Integer) Implements PropertyManagerPage2Handler2.OnClose
        ' A failing read below skips to the next statement, leaving that field with its value from
        ' the previous run.
        On Error Resume Next
        trcMsg("PropertyManagerPage2Handler2_OnClose: Reason = ...")

        nReason = Reason
        ' The shared transProps flag is true if either of the twin placeholder checkboxes is
        ' checked.
        transProps = props.Checked Or propsExt.Checked
        bTransAll = transAll.Checked
        bTransSingleLan = transSingleLang.Checked
        ' An empty sSingleLang means no single language was chosen.
        If bTransSingleLan And singleLangList.CurrentSelection >= 0 Then
            sSingleLang = prefLanguages(singleLangList.CurrentSelection).column
        Else
            sSingleLang = ""
        End If
        ' Stores the display name, not the column; AfterClose turns it into a column with
        ' getColumnName.
        sLangList = langList.ItemText(langList.CurrentSelection)
        bTiff = tiff.Checked
        bProtocol = protocol.Checked
        ' Only the number of entries is kept; AfterClose takes the objects from the document
        ' selection.
        nSelCnt = sel.ItemCount
        trcMsg("PropertyManagerPage2Handler2_OnClose.")
    End Sub

    Private Sub PropertyManagerPage2Handler2_OnComboboxEditChanged(ByVal Id As Integer, ByVal Text As String) Implements PropertyManagerPage2Handler2.OnComboboxEditChanged

    End Sub

    Private Sub PropertyManagerPage2Handler2_OnComboboxSelectionChanged(ByVal Id As Integer, ByVal Item As Integer) Implements PropertyManagerPage2Handler2.OnComboboxSelectionChanged

    End Sub

    Private Sub PropertyManagerPage2Handler2_OnGroupCheck(ByVal Id As Integer, ByVal Checked As Boolean) Implements PropertyManagerPage2Handler2.OnGroupCheck

    End Sub

    ''' <summary>
    ''' Mirror of OnCheckboxCheck for the selection group (id 8). Collapsing it checks transAll, so
    ''' the whole drawing is translated; expanding it unchecks transAll, so the selected objects are
    ''' translated.
    ''' </summary>
    Private Sub PropertyManagerPage2Handler2_OnGroupExpand(ByVal Id As Integer, ByVal Expanded As Boolean) Implements PropertyManagerPage2Handler2.OnGroupExpand
        If Id = 8 Then
            If Expanded Then
                transAll.Checked = False
            Else
                transAll.Checked = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the manual in the HTML Help viewer. No return value is assigned, so the function
    ''' returns False.
    ''' </summary>
    Private Function PropertyManagerPage2Handler2_OnHelp() As Boolean Implements PropertyManagerPage2Handler2.OnHelp
        trcMsg("hh.exe " & prefHomePath & "\doc\manual.chm")
        Shell("hh.exe """ & prefHomePath & "\doc\manual.chm""", AppWinStyle.NormalFocus)
    End Function



    Private Sub PropertyManagerPage2Handler2_OnListboxSelectionChanged(ByVal Id As Integer, ByVal Item As Integer) Implements PropertyManagerPage2Handler2.OnListboxSelectionChanged

    End Sub

    Private Function PropertyManagerPage2Handler2_OnNextPage() As Boolean Implements PropertyManagerPage2Handler2.OnNextPage

    End Function

    Private Sub PropertyManagerPage2Handler2_OnNumberboxChanged(ByVal Id As Integer, ByVal Value As Double) Implements PropertyManagerPage2Handler2.OnNumberboxChanged

    End Sub

    Private Sub PropertyManagerPage2Handler2_OnOptionCheck(ByVal Id As Integer) Implements PropertyManagerPage2Handler2.OnOptionCheck

    End Sub

    Private Function PropertyManagerPage2Handler2_OnPreviousPage() As Boolean Implements PropertyManagerPage2Handler2.OnPreviousPage

    End Function

    Private Sub PropertyManagerPage2Handler2_OnSelectionboxCalloutCreated(ByVal Id As Integer) Implements PropertyManagerPage2Handler2.OnSelectionboxCalloutCreated

    End Sub

    Private Sub PropertyManagerPage2Handler2_OnSelectionboxCalloutDestroyed(ByVal Id As Integer) Implements PropertyManagerPage2Handler2.OnSelectionboxCalloutDestroyed

    End Sub

    Private Sub PropertyManagerPage2Handler2_OnSelectionboxFocusChanged(ByVal Id As Integer) Implements PropertyManagerPage2Handler2.OnSelectionboxFocusChanged

    End Sub

    ''' <summary>
    ''' Selection changes are not tracked while the page is open; OnClose reads the final count from
    ''' the box instead.
    ''' </summary>
    Private Sub PropertyManagerPage2Handler2_OnSelectionboxListChanged(ByVal Id As Integer, ByVal Count As Integer) Implements PropertyManagerPage2Handler2.OnSelectionboxListChanged

    End Sub

    Private Sub PropertyManagerPage2Handler2_OnTextboxChanged(ByVal Id As Integer, ByVal Text As String) Implements PropertyManagerPage2Handler2.OnTextboxChanged

    End Sub

End Class
