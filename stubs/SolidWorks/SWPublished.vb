' Stand-in for the SolidWorks 2013 API (SWPublished: the add-in and page-handler interfaces), for running
' and testing the add-in without the host. Members are those the add-in implements.
Namespace SWPublished

    Public Interface SwAddin
        Function ConnectToSW(ThisSW As Object, Cookie As Integer) As Boolean
        Function DisconnectFromSW() As Boolean
    End Interface

    Public Interface IPropertyManagerPage2Handler2
        Sub AfterClose()
        Function OnActiveXControlCreated(Id As Integer, Status As Boolean) As Integer
        Sub OnButtonPress(Id As Integer)
        Sub OnCheckboxCheck(Id As Integer, Checked As Boolean)
        Sub OnClose(Reason As Integer)
        Sub OnComboboxEditChanged(Id As Integer, Text As String)
        Sub OnComboboxSelectionChanged(Id As Integer, Item As Integer)
        Sub OnGroupCheck(Id As Integer, Checked As Boolean)
        Sub OnGroupExpand(Id As Integer, Expanded As Boolean)
        Function OnHelp() As Boolean
        Sub OnListboxSelectionChanged(Id As Integer, Item As Integer)
        Function OnNextPage() As Boolean
        Sub OnNumberboxChanged(Id As Integer, Value As Double)
        Sub OnOptionCheck(Id As Integer)
        Function OnPreviousPage() As Boolean
        Sub OnSelectionboxCalloutCreated(Id As Integer)
        Sub OnSelectionboxCalloutDestroyed(Id As Integer)
        Sub OnSelectionboxFocusChanged(Id As Integer)
        Sub OnSelectionboxListChanged(Id As Integer, Count As Integer)
        Sub OnTextboxChanged(Id As Integer, Text As String)
    End Interface

    ' The add-in names the handler interface both ways; this one adds nothing.
    Public Interface PropertyManagerPage2Handler2
        Inherits IPropertyManagerPage2Handler2
    End Interface

End Namespace
