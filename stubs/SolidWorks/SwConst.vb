' Stand-in for the SolidWorks 2013 API (SwConst: enumerations), for running and testing the add-in
' without the host. Only the members the add-in and this stand-in use; values as in the host's API.
Namespace SwConst

    Public Enum swSelectType_e
        swSelNOTHING = 0
        swSelDIMENSIONS = 14
        swSelNOTES = 15
        swSelSFSYMBOLS = 35
        swSelBLOCKINST = 93
        swSelANNOTATIONTABLES = 98
        swSelBLOCKDEF = 99
        swSelSUBSKETCHINST = 114
    End Enum

    Public Enum swDimensionTextParts_e
        swDimensionTextAll = 0
        swDimensionTextPrefix = 1
        swDimensionTextSuffix = 2
        swDimensionTextCalloutAbove = 3
        swDimensionTextCalloutBelow = 4
    End Enum

    Public Enum swPropertyManagerPageCloseReasons_e
        swPropertyManagerPageClose_UnknownReason = 0
        swPropertyManagerPageClose_Okay = 1
        swPropertyManagerPageClose_Cancel = 2
    End Enum

    Public Enum swPropertyManagerPageOptions_e
        swPropertyManagerOptions_OkayButton = 1
        swPropertyManagerOptions_CancelButton = 2
    End Enum

    Public Enum swPropertyManagerPageMessageVisibility
        swNoMessageBox = 1
        swMessageBoxHidden = 2
        swMessageBoxVisible = 3
        swImportantMessageBox = 4
    End Enum

    Public Enum swAddGroupBoxOptions_e
        swGroupBoxOptions_Checkbox = 1
        swGroupBoxOptions_Checked = 2
        swGroupBoxOptions_Visible = 4
        swGroupBoxOptions_Expanded = 8
    End Enum

    Public Enum swAddControlOptions_e
        swControlOptions_Visible = 1
        swControlOptions_Enabled = 2
        swControlOptions_SmallGapAbove = 4
    End Enum

    Public Enum swPropertyManagerPageControlLeftAlign_e
        swControlAlign_LeftEdge = 1
        swControlAlign_Indent = 2
        swControlAlign_DoubleIndent = 3
    End Enum

    Public Enum swPropertyManagerPageControlType_e
        swControlType_Label = 1
        swControlType_Checkbox = 2
        swControlType_Button = 3
        swControlType_Option = 4
        swControlType_Textbox = 5
        swControlType_Listbox = 6
        swControlType_Combobox = 7
        swControlType_Numberbox = 8
        swControlType_Selectionbox = 9
    End Enum

    Public Enum swSaveAsVersion_e
        swSaveAsCurrentVersion = 0
    End Enum

    Public Enum swSaveAsOptions_e
        swSaveAsOptions_Silent = 1
        swSaveAsOptions_Copy = 2
    End Enum

End Namespace
