Imports SldWorks
Imports SwConst
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' Module holding the shared settings, log writers and database connection, plus the helpers that
''' collect drawing texts into the tdictionary table and write translations back into SldWorks
''' notes, symbols, tables, blocks and dimensions. initGlobalVars must run first: it fills the pref*
''' settings, opens the log files, creates theDBConnection and builds the language tables that
''' translate and getColumnName rely on.
''' </summary>
Module modTools

    Public Const MAJOR_VERSION = "2013"
    Public Const MAJOR_VERSION_GUID = "64EF8A22-EF87-4083-91C7-A2006759773D"
    Public Const MAJOR_VERSION_SHORT = "13"
    Public Const MAJOR_VERSION_NUMERIC = "21"
    Public Const MINOR_VERSION = "0.0" ' 22.09.2015 Drawing translate without Freehand lines and some conversions with pracDisplayMode
    Public Const HASP_FEATURE = 6 ' feature hasp_final_pro
    ''' <summary>
    ''' Application references; nothing in this module assigns them.
    ''' </summary>
    Public theApp As SldWorks.SldWorks
    Public iSldWorks As SldWorks.SldWorks
    ''' <summary>
    ''' Trace log written by trcMsg; while it is Nothing, tracing is silently skipped.
    ''' </summary>
    Public theLogFile As System.IO.StreamWriter
    ''' <summary>
    ''' Protocol file that receives one line per word translate could not find, and translateDrw's
    ''' final error message.
    ''' </summary>
    Public theProtFile As System.IO.StreamWriter
    ''' <summary>
    ''' Single shared connection; each database helper calls connect, then query or execute, then
    ''' disconnect, so calls must not overlap.
    ''' </summary>
    Public theDBConnection As DBConnect
    Public Const PI = (3.14159265358979)

    Public prefHomePath As String
    Public prefIniFile As String
    Public prefDataDir As String
    Public prefLogFileName As String
    Public prefLicenceCode As String
    Public prefDatabase As String
    Public prefLicenceType As String
    Public prefSWXSerial As String
    Public prefRVLS As String

    Public prefDataBaseType As String
    Public prefConnectionString As String

    ''' <summary>
    ''' SldWorks install folder found by initGlobalVars, or its fallback path.
    ''' </summary>
    Public Filepath As String

    Public Structure tLanguage
        Dim name As String
        Dim column As String
        Dim bitmap As String
    End Structure
    ''' <summary>
    ''' Index 0 is German, index 1 English, and indexes 2 and up are the extra languages from the
    ''' ini file; the bound of 20 allows 21 entries.
    ''' </summary>
    Public prefLanguages(20) As tLanguage
    Public prefNoOfLanguages As Integer

    ''' <summary>
    ''' Maps a language display name to its tdictionary column name (for example "Englisch" to
    ''' "english"); languagesNames holds the reverse mapping.
    ''' </summary>
    Public languagesColumnNames As Hashtable
    Public languagesNames As Hashtable
    ''' <summary>
    ''' When True, translateObject also translates the plain text of notes whose linked text starts
    ''' with "$PRP".
    ''' </summary>
    Public transProps As Boolean

    '*** Programmeinstellungen aus Registry lesen
    Public Const READ_CONTROL% = &H20000
    ''' <summary>
    ''' Access masks for RegOpenKeyEx; GetKeyValue opens with KEY_READ and SetKeyValue with
    ''' KEY_ALL_ACCESS.
    ''' </summary>
    Public Const KEY_QUERY_VALUE% = &H1
    Public Const KEY_SET_VALUE% = &H2
    Public Const KEY_CREATE_SUB_KEY% = &H4
    Public Const KEY_ENUMERATE_SUB_KEYS% = &H8
    Public Const KEY_NOTIFY% = &H10
    Public Const KEY_READ% = &H20019
    Public Const KEY_CREATE_LINK% = &H20
    Public Const KEY_ALL_ACCESS As Double = 131135
    '***HKEY_LOCAL_MACHINE ***
    Public Const HKEY_CLASSES_ROOT% = &H80000000
    ''' <summary>
    ''' Root key handles that are passed as KeyRoot to GetKeyValue and SetKeyValue.
    ''' </summary>
    Public Const HKEY_LOCAL_MACHINE% = &H80000002
    Public Const HKEY_CURRENT_USER% = &H80000001

    'incase some errors occur
    Public Const ERROR_SUCCESS As Short = 0
    ''' <summary>
    ''' Registry value types; GetKeyValue converts REG_SZ and REG_DWORD and leaves other types
    ''' unconverted, and SetKeyValue always writes REG_SZ.
    ''' </summary>
    Public Const REG_SZ As Short = 1
    Public Const REG_BINARY As Short = 3
    Public Const REG_DWORD As Short = 4

    <DllImport("kernel32.dll", EntryPoint:="WritePrivateProfileString", SetLastError:=True)>
    Public Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Boolean
    End Function
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' This StringBuilder overload is the one getString calls, because it passes a StringBuilder
    ''' buffer; the public String-based declaration above has the same name and is picked only for
    ''' String arguments.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="GetPrivateProfileString", SetLastError:=True)>
    Private Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    End Function
    Public Declare Function RegOpenKeyEx Lib "advapi32" Alias "RegOpenKeyExA" (ByVal hKey As Integer, ByVal lpSubKey As String, ByVal ulOptions As Integer, ByVal samDesired As Integer, ByRef phkResult As Integer) As Integer
    Public Declare Function RegQueryValueEx Lib "advapi32" Alias "RegQueryValueExA" (ByVal hKey As Integer, ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, ByVal lpData As String, ByRef lpcbData As Integer) As Integer
    Public Declare Function RegOpenKey Lib "advapi32.dll" Alias "RegOpenKeyA" (ByVal hKey As Integer, ByVal lpSubKey As String, ByRef phkResult As Integer) As Integer
    Public Declare Function RegCloseKey Lib "advapi32.dll" (ByVal hKey As Integer) As Integer
    Public Declare Function RegCreateKey Lib "advapi32.dll" Alias "RegCreateKeyA" (ByVal hKey As Integer, ByVal lpSubKey As String, ByRef phkResult As Integer) As Integer
    Public Declare Function RegDeleteValue Lib "advapi32.dll" Alias "RegDeleteValueA" (ByVal hKey As Integer, ByVal lpValueName As String) As Integer
    Public Declare Function RegSetValueExString Lib "advapi32.dll" Alias "RegSetValueExA" (ByVal lngHKEY As Integer, ByVal strValueName As String, ByVal lngReserved As Integer, ByVal lngType As Integer, ByVal strValue As String, ByVal lngData As Integer) As Integer

    Public Declare Function check Lib "vbsec.dll" Alias "_check@4" (ByVal code As String) As Integer
    Public Declare Function fnVbsec Lib "vbsec.dll" Alias "fnVbsec" () As Integer
    Public Declare Function checkCode Lib "vbsec.dll" Alias "_checkCode@12" (ByVal code As String, ByVal module_Renamed As String, ByVal serial As String) As Integer
    Public Declare Function version Lib "vbsec.dll" Alias "version" () As Integer

    ''' <summary>
    ''' Turns a hex string into bytes, runs them through a DES decryptor with the fixed key and IV,
    ''' and returns only the first line of the plain text.
    ''' </summary>
    Public Function DecryptData(ByVal sCrypt As String)

        ' Each pair of hex characters becomes one byte, so "A1FF" yields two bytes, 0xA1 and 0xFF;
        ' the input is expected to have an even length.
        Dim arCrypt() As Byte = New Byte(sCrypt.Length / 2 - 1) {}
        For i As Integer = 0 To sCrypt.Length - 2 Step 2 ' input each byte In the hex array
            arCrypt(i / 2) = Byte.Parse(sCrypt.Substring(i, 2), System.Globalization.NumberStyles.HexNumber)
        Next
        Dim strKey As Byte() = {0, 0, 0, 0, 0, 0, 0, 0}
        Dim strIV As Byte() = {11, 32, 153, 174, 201, 42, 38, 44}
        'Now call the Decryption Function.
        Dim sData As String
        '1. Create Memory Stream
        Dim mstream As New IO.MemoryStream(arCrypt)
        ' 2. Create Crypto Service Provider 
        Dim provider As New System.Security.Cryptography.DESCryptoServiceProvider
        '3. Create Crypto Stream by passing Memorystream,
        'CryptoServiceprovider.CreateDecryptor and CryptoStreamMode.read
        Dim cstream As New System.Security.Cryptography.CryptoStream(mstream, _
                                            provider.CreateDecryptor(strKey, strIV), _
                                            System.Security.Cryptography.CryptoStreamMode.Read)
        '4. Read data out of crypto stream.
        Dim sr As New System.IO.StreamReader(cstream)
        ' Only the first line is returned, so decrypted text containing line breaks is cut off
        ' after the first one.
        sData = sr.ReadLine()

        ' Readers and streams are closed in reverse order of creation before the result is
        ' returned.
        sr.Close()
        cstream.Close()
        mstream.Close()
        Return sData
    End Function

    ''' <summary>
    ''' Loads all settings from the registry and config.ini, opens the protocol and log files,
    ''' creates the database connection and builds the language tables; On Error Resume Next means
    ''' any failing step is skipped and the remaining steps still run.
    ''' </summary>
    Public Sub initGlobalVars()

        On Error Resume Next

        ' If the home key is missing, a fixed default folder is used; the ini file, protocol and
        ' log paths are all derived from prefHomePath.
        If Not GetKeyValue(HKEY_LOCAL_MACHINE, "SOFTWARE\SOLDAFEN-SOLUTION\LANDMAN 2013", "home", prefHomePath) Then
            prefHomePath = "C:\programme\LANDMAN 2013"
        End If

        ' Each lookup overwrites Filepath, so only the last one decides the value: the 2011 folder
        ' if that key exists, otherwise the fallback path.
        If Not GetKeyValue(HKEY_LOCAL_MACHINE, "SOFTWARE\SolidWorks\SolidWorks 2008\Setup\", "SolidWorks Folder", Filepath) Then
            Filepath = "C:\Programme\SolidWorks\"
        End If
        If Not GetKeyValue(HKEY_LOCAL_MACHINE, "SOFTWARE\SolidWorks\SolidWorks 2009\Setup\", "SolidWorks Folder", Filepath) Then
            Filepath = "C:\Programme\SolidWorks\"
        End If
        If Not GetKeyValue(HKEY_LOCAL_MACHINE, "SOFTWARE\SolidWorks\SolidWorks 2010\Setup\", "SolidWorks Folder", Filepath) Then
            Filepath = "C:\Programme\SolidWorks\"
        End If
        If Not GetKeyValue(HKEY_LOCAL_MACHINE, "SOFTWARE\SolidWorks\SolidWorks 2011\Setup\", "SolidWorks Folder", Filepath) Then
            Filepath = "C:\Programme\SolidWorks\"
        End If
        prefIniFile = prefHomePath & "\data\config.ini"

        ' FileMode.Create truncates the protocol from the previous run.
        theProtFile = New IO.StreamWriter(New IO.FileStream(prefHomePath & "\log\protokoll.txt", IO.FileMode.Create))

        ' Each getString default applies when the key is absent from config.ini, for example the
        ' database defaults to landman.mdb in the data folder.
        prefLogFileName = getString("General", "log", prefHomePath & "\log\landman.log", prefIniFile)
        prefDatabase = getString("General", "database", prefHomePath & "\data\landman.mdb", prefIniFile)

        prefLicenceCode = getString("Security", "LicenceCode", "Demoversion", prefIniFile)
        prefLicenceType = getString("Security", "LicenceType", "Demoversion", prefIniFile)
        prefRVLS = getString("Security", "LicenceServer", "server", prefIniFile)

        prefDataBaseType = getString("General", "databasetype", "access", prefIniFile)
        prefConnectionString = getString("General", "dbconnect", "", prefIniFile)

        ' The connection object is created after the database type is read, because setDataBase
        ' needs prefDataBaseType.
        theDBConnection = New DBConnect
        theDBConnection.setDataBase(prefDataBaseType)

        If Not GetKeyValue(HKEY_LOCAL_MACHINE, "SOFTWARE\Solidworks\Security", "Serial Number", prefSWXSerial) Then
            prefSWXSerial = ""
        End If
        ' Removes the separators from a dashed serial by taking four characters from positions 1,
        ' 6, 11 and 16: "AAAA-BBBB-CCCC-DDDD" becomes "AAAABBBBCCCCDDDD"; shorter serials are kept
        ' as read.
        If Len(prefSWXSerial) >= 19 Then
            prefSWXSerial = Mid(prefSWXSerial, 1, 4) & Mid(prefSWXSerial, 6, 4) & Mid(prefSWXSerial, 11, 4) & Mid(prefSWXSerial, 16, 4)
        End If
        '======================================
        'Open log file
        '======================================
        theLogFile = Nothing
        ' The literal value "error" in the ini file switches tracing off, because theLogFile stays
        ' Nothing and trcMsg then writes nothing.
        If prefLogFileName <> "error" Then
            On Error Resume Next
            theLogFile = New IO.StreamWriter(New IO.FileStream(prefLogFileName, IO.FileMode.Create))
            If Not Err.Number Then
                trcMsg("Log gestartet.")
            End If
        End If

        languagesColumnNames = New Hashtable
        languagesNames = New Hashtable

        prefNoOfLanguages = 0
        ' The ini count holds only the extra languages; the two built-ins are added afterwards, so
        ' a count of 2 gives prefNoOfLanguages = 4.
        prefNoOfLanguages = CShort(getString("Languages", "count", 0, prefIniFile))
        prefLanguages(0).name = "Deutsch"
        prefLanguages(0).column = "GERMAN"
        prefLanguages(0).bitmap = "german.bmp"
        ' Hashtable.Add throws on a duplicate key; under Resume Next an extra language whose name
        ' repeats an earlier one is simply not added to the maps.
        languagesColumnNames.Add(prefLanguages(0).name, "german")
        languagesNames.Add("german", prefLanguages(0).name)
        prefLanguages(1).name = "Englisch"
        prefLanguages(1).column = "ENGLISH"
        prefLanguages(1).bitmap = "english.bmp"
        languagesColumnNames.Add(prefLanguages(1).name, "english")
        languagesNames.Add("english", prefLanguages(1).name)
        prefNoOfLanguages += 2
        ' Extra languages are numbered from 1 while the array index starts at 2: index 2 reads
        ' name_1 and bitmap_1 and gets column LANG1 and map key "lang1", index 3 reads name_2 and
        ' so on.
        For i As Short = 2 To prefNoOfLanguages - 1
            With prefLanguages(i)
                .name = getString("Languages", "name_" & i - 1, "Sprache " & i - 1, prefIniFile)
                .bitmap = getString("Languages", "bitmap_" & i - 1, "", prefIniFile)
            End With
            prefLanguages(i).column = "LANG" & i - 1
            languagesColumnNames.Add(prefLanguages(i).name, "lang" & i - 1)
            languagesNames.Add("lang" & i - 1, prefLanguages(i).name)
        Next i
        For i As Short = 0 To prefNoOfLanguages - 1
            trcMsg(prefLanguages(i).name & " " & prefLanguages(i).bitmap)
        Next

    End Sub

    ''' <summary>
    ''' Formats an error block for the trace log; number and description come from the global Err,
    ''' while source and LastDllError come from the passed object.
    ''' </summary>
    Public Sub errMsg(ByRef er As ErrObject, ByRef moduleName As String, ByRef funct As String)

        trcMsg("***FEHLER***" & vbCrLf & _
                "Module:       " & moduleName & vbCrLf & _
                "Function:     " & funct & vbCrLf & _
                "Fehler:       " & Err.Number & vbCrLf & _
                "Source:       " & er.Source & vbCrLf & _
                "Description:  " & Err.Description & vbCrLf & _
                "LastDllError: " & er.LastDllError & vbCrLf)

    End Sub
    ''' <summary>
    ''' Writes one time-stamped, right-trimmed line and flushes immediately so the log is complete
    ''' even if the program stops afterwards; any write error is ignored.
    ''' </summary>
    Public Sub trcMsg(ByRef msg As String)

        On Error Resume Next
        If theLogFile IsNot Nothing Then
            theLogFile.WriteLine(Now & " " & RTrim(msg))
            theLogFile.Flush()
        End If

    End Sub


    ''' <summary>
    ''' Adds every text of a SldWorks annotation to the dictionary in the column lang, using addText
    ''' for each piece; objects of other types are ignored.
    ''' </summary>
    Public Sub addTextFromObject(ByRef obj As Object, ByRef lang As String)

        Dim txt As String
        Dim r, c As Short

        On Error GoTo Fehler

        trcMsg("addTextFromObject() begin")

        If TypeOf obj Is SldWorks.Note Then
            With obj
                txt = .GetText
                addText(txt, lang)
                ' addText does not change txt, so writing it back leaves the note text as it was.
                .GetText = txt
            End With
        ElseIf TypeOf obj Is SldWorks.SFSymbol Then
            With obj
                txt = .GetText
                addText(txt, lang)
                .GetText = txt
            End With
        ElseIf TypeOf obj Is SldWorks.BlockInstance Then
            Dim objBlock As SldWorks.BlockInstance
            Dim objNoteArray As Object
            Dim objNote As SldWorks.Note
            objBlock = obj
            objNoteArray = objBlock.Definition.GetNotes
            If Not IsNothing(objNoteArray) Then
                For r = 0 To UBound(objNoteArray)
                    ' Überspringen von Attributen, da wir die eh als LinkedText haben
                    If TypeOf objNoteArray(r) Is SldWorks.Note Then
                        objNote = objNoteArray(r)
                        txt = objNote.GetText
                        addText(txt, lang)
                    End If
                Next
            End If
        ElseIf TypeOf obj Is SldWorks.TableAnnotation Then
            ' rows receives the column count and cols the row count, so r walks the table rows and
            ' c the columns, matching Text(row, column).
            Dim rows, cols As Object
            rows = obj.ColumnCount
            cols = obj.RowCount
            For r = 0 To cols - 1
                For c = 0 To rows - 1
                    txt = obj.Text(r, c)
                    addText(txt, lang)
                    obj.Text(r, c) = txt
                Next
            Next
        ElseIf TypeOf obj Is SldWorks.DisplayDimension Then
            ' The four callout and prefix/suffix parts of a dimension are each added separately;
            ' the value part itself is not touched.
            txt = obj.GetText(swDimensionTextParts_e.swDimensionTextCalloutBelow)
            addText(txt, lang)
            obj.GetText(swDimensionTextParts_e.swDimensionTextCalloutBelow) = txt
            txt = obj.GetText(swDimensionTextParts_e.swDimensionTextCalloutAbove)
            addText(txt, lang)
            obj.GetText(swDimensionTextParts_e.swDimensionTextCalloutAbove) = txt
            txt = obj.GetText(swDimensionTextParts_e.swDimensionTextPrefix)
            addText(txt, lang)
            obj.GetText(swDimensionTextParts_e.swDimensionTextPrefix) = txt
            txt = obj.GetText(swDimensionTextParts_e.swDimensionTextSuffix)
            addText(txt, lang)
            obj.GetText(swDimensionTextParts_e.swDimensionTextSuffix) = txt
        End If
        trcMsg("addTextFromObject() end")

        Exit Sub
' On any error the remaining texts are skipped, and the failure is logged under this function's
' name.
Fehler:

        errMsg(Err, "modTools", "addTextFromObject")
        trcMsg("addTextFromObject() end")

    End Sub


    ''' <summary>
    ''' Returns every distinct non-null range value from tdictionary, keyed by a running index as a
    ''' string.
    ''' </summary>
    Public Function getRanges() As Hashtable

        Dim i As Short
        Dim ranges As Hashtable

        ranges = New Hashtable
        i = 0
        trcMsg("select Bereich")
        theDBConnection.connect()
        trcMsg("connect")
        theDBConnection.query("SELECT distinct range FROM tdictionary WHERE range is not null")
        trcMsg("SELECT distinct range FROM tdictionary")
        While theDBConnection.reader.Read()
            trcMsg("rangesAdd")
            trcMsg("range: " & CStr(theDBConnection.reader("range")))
            Debug.Print(theDBConnection.reader("range"))
            ' Keys are "0", "1", "2" in read order, so three ranges give keys "0" to "2"; callers
            ' can iterate by counting up from "0".
            ranges.Add(CStr(i), CStr(theDBConnection.reader("range")))
            i += 1
        End While
        theDBConnection.disconnect()
        Return ranges

    End Function

    ''' <summary>
    ''' Collects the texts of a SldWorks annotation into a Hashtable keyed "0", "1", … in the order
    ''' they are found; unsupported types give an empty table.
    ''' </summary>
    Public Function getTextFromObject(ByRef obj As Object) As Hashtable

        Dim r, c As Short
        Dim i As Short
        Dim texts As Hashtable

        On Error GoTo Fehler

        trcMsg("getTextFromObject() begin")
        texts = New Hashtable
        If TypeOf obj Is SldWorks.Note Then
            texts.Add(CStr(i), obj.GetText)
            i += 1
        ElseIf TypeOf obj Is SldWorks.SFSymbol Then
            ' Symbols are read through text index 2, the same index translateObject and
            ' translateDrw use to write them.
            texts.Add(CStr(i), obj.GetText(2))
            i += 1
        ElseIf TypeOf obj Is SldWorks.SketchBlockInstance Then
            Dim objBlock As SldWorks.SketchBlockInstance
            Dim objNoteArray As Object
            Dim objNote As SldWorks.Note
            objBlock = obj
            objNoteArray = objBlock.Definition.GetNotes
            If Not IsNothing(objNoteArray) Then
                For r = 0 To UBound(objNoteArray)
                    ' Überspringen von Attributen, da wir die eh als LinkedText haben
                    If TypeOf objNoteArray(r) Is SldWorks.Note Then
                        objNote = objNoteArray(r)
                        texts.Add(CStr(i), objNote.GetText)
                        i += 1
                    End If
                Next
            End If
        ElseIf TypeOf obj Is SldWorks.TableAnnotation Then
            Dim rows, cols As Object
            rows = obj.ColumnCount
            cols = obj.RowCount
            For r = 0 To cols - 1
                For c = 0 To rows - 1
                    ' Cells are numbered row by row: in a 2×3 table cell (1,0) gets key "3".
                    texts.Add(CStr(i), obj.Text(r, c))
                    i += 1
                Next
            Next
        ElseIf TypeOf obj Is SldWorks.DisplayDimension Then
            ' Dimension parts are always stored in the order below, above, prefix, suffix, so keys
            ' "0" to "3" map to those parts.
            texts.Add(CStr(i), obj.GetText(swDimensionTextParts_e.swDimensionTextCalloutBelow))
            i += 1
            texts.Add(CStr(i), obj.GetText(swDimensionTextParts_e.swDimensionTextCalloutAbove))
            i += 1
            texts.Add(CStr(i), obj.GetText(swDimensionTextParts_e.swDimensionTextPrefix))
            i += 1
            texts.Add(CStr(i), obj.GetText(swDimensionTextParts_e.swDimensionTextSuffix))
            i += 1
        Else
            trcMsg("Keinen Text gefunden!")
        End If
        ' The result is assigned only here; if an error occurs before this line, the function
        ' returns Nothing instead of a table.
        getTextFromObject = texts

        trcMsg("getTextFromObject() end")
        Exit Function
Fehler:

        errMsg(Err, "modTools", "getTextFromObject")
        trcMsg("getTextFromObject() end")

    End Function

    ''' <summary>
    ''' Writes translations into a SldWorks annotation in place, dispatching on its type; block
    ''' instances recurse into their notes, and any exception is logged and stops only this object.
    ''' </summary>
    Public Sub translateObject(ByVal obj As Object, ByVal toLang As String, ByVal spLan As String)

        Dim r, c As Short
        Try
            trcMsg("translateObject() begin")
            If TypeOf obj Is SldWorks.Note Then
                trcMsg("PropertyLinkedText: " + obj.PropertyLinkedText)
                trcMsg("GetText: " + obj.GetText)
                Dim txtid As Boolean
                txtid = False
                ' The linked-text check calls translate with logging off, so a word that has no
                ' translation is written to the protocol file only once.
                If obj.PropertyLinkedText <> translate(obj.PropertyLinkedText, toLang, spLan, False) Then
                    obj.PropertyLinkedText = translate(obj.PropertyLinkedText, toLang, spLan)
                    txtid = True
                End If
                ' Plain text is translated only if the linked text was not replaced, and only when
                ' transProps is set or the linked text is not a "$PRP" property reference.
                If (transProps Or (Left(obj.PropertyLinkedText, 4) <> "$PRP")) And txtid = False Then
                    ' Comparing first avoids calling SetText when the text has no translation and
                    ' would stay the same.
                    If obj.GetText <> translate(obj.GetText, toLang, spLan) Then
                        obj.SetText(translate(obj.GetText, toLang, spLan))
                    End If
                End If
                trcMsg("GetName: " + obj.GetName)
            ElseIf TypeOf obj Is SldWorks.SFSymbol Then
                obj.SetText(2, translate(obj.GetText(2), toLang, spLan))
            ElseIf TypeOf obj Is SldWorks.SketchBlockInstance Then
                Dim objBlock As SldWorks.SketchBlockInstance
                Dim objNoteArray As Object
                Dim objNote As SldWorks.Note
                objBlock = obj
                objNoteArray = objBlock.Definition.GetNotes
                If Not IsNothing(objNoteArray) Then
                    ' Definition notes are translated first, then the instance attributes, each by
                    ' calling this method again with a Note.
                    For r = 0 To UBound(objNoteArray)
                        ' Überspringen von Attributen, da wir die eh als LinkedText haben
                        If TypeOf objNoteArray(r) Is SldWorks.Note Then
                            objNote = objNoteArray(r)
                            translateObject(objNote, toLang, spLan)
                        End If
                    Next
                End If
                objNoteArray = objBlock.GetAttributes
                If Not IsNothing(objNoteArray) Then
                    For r = 0 To UBound(objNoteArray)
                        objNote = objNoteArray(r)
                        translateObject(objNote, toLang, spLan)
                    Next
                End If
            ElseIf TypeOf obj Is SldWorks.TableAnnotation Then
                Dim rows, cols As Object
                rows = obj.ColumnCount
                cols = obj.RowCount
                For r = 0 To cols - 1
                    For c = 0 To rows - 1
                        obj.Text(r, c) = translate(obj.Text(r, c), toLang, spLan)
                    Next
                Next
            ElseIf TypeOf obj Is SldWorks.DisplayDimension Then
                obj.SetText(swDimensionTextParts_e.swDimensionTextCalloutBelow, translate(obj.GetText(swDimensionTextParts_e.swDimensionTextCalloutBelow), toLang, spLan))
                obj.SetText(swDimensionTextParts_e.swDimensionTextCalloutAbove, translate(obj.GetText(swDimensionTextParts_e.swDimensionTextCalloutAbove), toLang, spLan))
                obj.SetText(swDimensionTextParts_e.swDimensionTextPrefix, translate(obj.GetText(swDimensionTextParts_e.swDimensionTextPrefix), toLang, spLan))
                obj.SetText(swDimensionTextParts_e.swDimensionTextSuffix, translate(obj.GetText(swDimensionTextParts_e.swDimensionTextSuffix), toLang, spLan))
            ElseIf TypeOf obj Is SldWorks.BomTable Then
                ' BOM tables are not translated; the user is told instead.
                MsgBox("Excel-basierte Stücklisten können nicht übersetzt werde!")
            End If
        Catch ex As Exception
            errMsg(Err, "modTools", "translateObject")
        End Try

    End Sub

    ''' <summary>
    ''' Inserts word into tdictionary under column lang unless it is blank or already present; lang
    ''' is placed into the SQL directly, so it must be a column name of the table.
    ''' </summary>
    Public Sub addText(ByRef word As String, ByRef lang As String)

        Dim sql As String

        ' The existence check runs before the blank check, so a blank word still costs one query.
        If existsWord(word, lang) = True Then
            trcMsg(word & " exists")
            Exit Sub
        End If
        If Trim(word) = "" Then
            Exit Sub
        End If
        ' For German the word fills only the german column; for any other language it goes into
        ' both that column and german, as a placeholder German entry.
        If lang = "german" Then
            sql = "INSERT INTO tdictionary ( " & lang & _
                                      ") VALUES ( '" & _
                                          escapeSQL(word) & _
                                      "')"
        Else
            sql = "INSERT INTO tdictionary ( " & lang & _
                            ", german ) VALUES ( '" & _
                                escapeSQL(word) & "','" & _
                                escapeSQL(word) & _
                            "')"
        End If
        trcMsg(sql)
        theDBConnection.connect()
        theDBConnection.execute(sql)
        theDBConnection.disconnect()

    End Sub

    ''' <summary>
    ''' Returns True when at least one row holds exactly word in column lang; on a database error it
    ''' disconnects, logs and returns False.
    ''' </summary>
    Public Function existsWord(ByRef word As String, ByRef lang As String) As Boolean

        Dim sql As String

        On Error GoTo Fehler

        sql = "SELECT " & lang & " FROM tdictionary where " & lang & " = '" & escapeSQL(word) & "'"
        trcMsg(sql)

        theDBConnection.connect()
        theDBConnection.query(sql)
        existsWord = False
        If theDBConnection.reader.Read() Then existsWord = True
        theDBConnection.disconnect()

        Exit Function
Fehler:

        theDBConnection.disconnect()
        errMsg(Err, "modTools", "existsWord")

    End Function

    ''' <summary>
    ''' Maps a language display name to its column; the two built-ins are fixed, others come from
    ''' languagesColumnNames, which gives Nothing for an unknown name.
    ''' </summary>
    Public Function getColumnName(ByRef name As String) As String

        If name = "Deutsch" Then
            getColumnName = "german"
        ElseIf name = "Englisch" Then
            getColumnName = "english"
        Else
            getColumnName = languagesColumnNames(name)
        End If

    End Function

    ''' <summary>
    ''' Looks word up in every language column and returns the first matching row's value in column
    ''' toLang; if the word is blank, not found, or the lookup fails, the word is returned
    ''' unchanged.
    ''' </summary>
    Public Function translate(ByVal word As String, ByVal toLang As String, ByVal spLan As String, Optional ByVal bLog As Boolean = True) As String

        Dim sql As String
        Dim lang As Short

        On Error GoTo Fehler

        translate = word
        If Trim(word) = "" Then
            Exit Function
        End If
        ' With a source language given, only words that already exist in that column are
        ' translated; any other word is returned as is.
        If spLan <> "" Then
            If Not existsWord(word, spLan) Then
                Exit Function
            End If
        End If
        sql = "SELECT " & toLang & " FROM tdictionary" & vbCrLf & _
                " WHERE GERMAN  = '" & escapeSQL(word) & "' OR" & vbCrLf & _
              "       ENGLISH = '" & escapeSQL(word) & "'"
        ' Adds one OR clause per number from 1 to prefNoOfLanguages: a value of 3 adds LANG1,
        ' LANG2 and LANG3.
        For lang = 1 To prefNoOfLanguages
            sql = sql & " OR" & vbCrLf & _
                  "       LANG" & lang & " = '" & escapeSQL(word) & "'"
        Next
        trcMsg(sql)
        theDBConnection.connect()

        theDBConnection.query(sql)
        If theDBConnection.reader.Read() Then
            ' Only the first matching row is used, even if the word appears in several rows.
            translate = theDBConnection.reader(0)
        Else
            ' Misses are written to the protocol file, with line breaks in the word replaced by "
            ' * " so each miss stays on one line, unless the caller passed bLog = False.
            If theProtFile IsNot Nothing And bLog = True Then theProtFile.WriteLine("   keine Übersetzung: " & Replace(word, vbCrLf, " * "))
            trcMsg("### " & word)

        End If
        theDBConnection.disconnect()

        Exit Function
' translate was set to word at the start, so after an error the caller still gets the original
' text.
Fehler:

        theDBConnection.disconnect()
        errMsg(Err, "modTools", "translate(" & word & ")")

    End Function

    ''' <summary>
    ''' Translates a whole drawing sheet by sheet: notes, surface symbols, tables, block notes and
    ''' attributes, then dimension texts; each group has its own Try, so a failure in one group does
    ''' not stop the others.
    ''' </summary>
    Public Sub translateDrw(ByRef swModel As SldWorks.ModelDoc2, ByRef toLan As String, ByRef spLan As String)

        Dim swDrawing As SldWorks.DrawingDoc
        Dim swView As SldWorks.View
        Dim swNote As SldWorks.Note
        Dim swSymbol As SldWorks.SFSymbol
        Dim swAnnotation As SldWorks.Annotation
        Dim swColAnnotation As SldWorks.TableAnnotation
        Dim swDimension As SldWorks.Dimension
        Dim vSheet As Object
        Dim varBlockDefArray As Object
        Dim swBlockDef As SketchBlockDefinition
        Dim varBlockRefArray As Object
        Dim varAttributes As Object
        Dim swBlockRef As Object
        Dim swSkMgr As SldWorks.SketchManager
        '** Attribute
        Dim i, j, k As Object
        Dim iSheet As Short
        Dim myDispDim As SldWorks.DisplayDimension
        Dim varRet As Boolean

        Try
            swDrawing = swModel

            ' The sheet has to be activated before its views are walked, because the views are
            ' taken from the drawing, not from the sheet.
            vSheet = swDrawing.GetSheetNames
            '** Do over each sheet
            For iSheet = 0 To UBound(vSheet)
                ' Sheet names come back as an array, so the loop runs from 0 to its upper bound.
                trcMsg("Übersetze Blatt: " + vSheet(iSheet))
                varRet = swDrawing.ActivateSheet(vSheet(iSheet))

                '** Loop over each view
                Try
                    ' Views are walked with GetFirstView and GetNextView and notes with GetNext;
                    ' every note goes through translateObject.
                    trcMsg("Übersetze: Texte")
                    swView = swDrawing.GetFirstView
                    Do While Not swView Is Nothing
                        swNote = swView.GetFirstNote
                        Do While Not swNote Is Nothing
                            translateObject(swNote, toLan, spLan)
                            If swNote.PropertyLinkedText = "Auto" Then Debug.Print("Test")
                            swNote = swNote.GetNext
                        Loop
                        swView = swView.GetNextView
                    Loop
                Catch ex As Exception
                    Debug.Print(ex.Message)
                    ' In a Catch block Err holds the caught exception, so the check logs it with
                    ' the group name.
                    If Err.Number <> 0 Then
                        errMsg(Err, "modTools", "translateDrw.Text")
                    End If
                End Try

                Try
                    trcMsg("Übersetze: Oberflächensymbole")
                    swView = swDrawing.GetFirstView
                    '** Loop over each view
                    Do While Not swView Is Nothing
                        swSymbol = swView.GetFirstSFSymbol
                        Do While Not swSymbol Is Nothing
                            ' Symbol text index 2 is translated directly, without going through
                            ' translateObject.
                            swSymbol.SetText(2, translate(swSymbol.GetText(2), toLan, spLan))
                            swSymbol = swSymbol.GetNext
                        Loop
                        swView = swView.GetNextView
                    Loop
                Catch ex As Exception
                    Debug.Print(ex.Message)
                    If Err.Number <> 0 Then
                        errMsg(Err, "modTools", "translateDrw.SFSym")
                    End If
                End Try

                Try
                    ' Each table annotation of every view is translated cell by cell by
                    ' translateObject.
                    trcMsg("Übersetze: Tabellen")
                    '** Loop over each view
                    swView = swModel.GetFirstView
                    Do While Not swView Is Nothing
                        swColAnnotation = swView.GetFirstTableAnnotation
                        Do While Not swColAnnotation Is Nothing
                            translateObject(swColAnnotation, toLan, spLan)
                            swColAnnotation = swColAnnotation.GetNext
                        Loop
                        swView = swView.GetNextView
                    Loop
                Catch ex As Exception
                    Debug.Print(ex.Message)
                    If Err.Number <> 0 Then
                        errMsg(Err, "modTools", "translateDrw.Table")
                    End If
                End Try

                ' ****************Blöcke Übersetzen*************
                Try
                    ' Block definitions come from the sketch manager of the whole model, and this
                    ' block runs inside the sheet loop, so they are visited once for each sheet.
                    trcMsg("Übersetze: Blöcke")

                    swDrawing = swModel
                    swSkMgr = swModel.SketchManager
                    varBlockDefArray = swSkMgr.GetSketchBlockDefinitions
                    If Not IsNothing(varBlockDefArray) Then
                        For i = 0 To UBound(varBlockDefArray)
                            swBlockDef = varBlockDefArray(i)
                            varBlockRefArray = swBlockDef.GetInstances
                            varAttributes = swBlockDef.GetNotes
                            ' Geometrie des Blocks übersetzen
                            If Not IsNothing(varAttributes) Then
                                For k = 0 To UBound(varAttributes)
                                    swNote = varAttributes(k)
                                    translateObject(swNote, toLan, spLan)
                                Next
                            End If
                            ' Ist der Block nicht referenziert, dann wird auch die Attribute
                            ' der Definition anzeigt und sollen übersetzt werden
                            If Not IsNothing(varBlockRefArray) Then
                                For k = 0 To UBound(varBlockRefArray)
                                    swBlockRef = varBlockRefArray(k)
                                    varAttributes = swBlockRef.GetAttributes
                                    If Not IsNothing(varAttributes) Then
                                        For j = 0 To UBound(varAttributes)
                                            swNote = varAttributes(j)
                                            translateObject(swNote, toLan, spLan)
                                        Next
                                    End If
                                Next
                            End If
                        Next
                    End If
                Catch ex As Exception
                    Debug.Print(ex.Message)
                    If Err.Number <> 0 Then
                        errMsg(Err, "modTools", "translateDrw.Block")
                    End If
                End Try

                ' *********Übersetzung der Bemaßungen**********
                Try
                    ' Each display dimension gets its four text parts translated through
                    ' translateDim, which keeps the dimension value placeholders.
                    trcMsg("Übersetze: Bemaßung")

                    swDrawing = swModel

                    '---------------------------------------------
                    ' Use the first view on the drawing

                    swView = swDrawing.GetFirstView

                    Do While Not swView Is Nothing
                        myDispDim = swView.GetFirstDisplayDimension5
                        Do While Not myDispDim Is Nothing

                            swAnnotation = myDispDim.GetAnnotation
                            swDimension = myDispDim.GetDimension

                            translateDim(myDispDim, swDimensionTextParts_e.swDimensionTextCalloutAbove, toLan, spLan)
                            translateDim(myDispDim, swDimensionTextParts_e.swDimensionTextCalloutBelow, toLan, spLan)
                            translateDim(myDispDim, swDimensionTextParts_e.swDimensionTextPrefix, toLan, spLan)
                            translateDim(myDispDim, swDimensionTextParts_e.swDimensionTextSuffix, toLan, spLan)


                            myDispDim = myDispDim.GetNext3
                        Loop

                        ' Get next view
                        swView = swView.GetNextView

                    Loop
                Catch ex As Exception
                    If Err.Number <> 0 Then
                        errMsg(Err, "modTools", "translateDrw.Dim")
                    End If
                End Try
            Next
            ' The first sheet is activated again and the model is rebuilt so the changed texts are
            ' shown.
            varRet = swDrawing.ActivateSheet(vSheet(0))

            trcMsg("swModel.EditRebuild3")
            swModel.EditRebuild3()
            trcMsg("Übersetzen beendet")

        Catch ex As Exception
            ' Errors outside the groups, for example when swModel is not a drawing, are written to
            ' the protocol file.
            theProtFile.WriteLine("modTools translateDrw " + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds one text part of a dimension item by item: value placeholders and single spaces are
    ''' copied, and every other item is translated with its leading and trailing spaces kept.
    ''' </summary>
    Private Sub translateDim(ByVal swDispDim As SldWorks.DisplayDimension, ByVal textPart As SwConst.swDimensionTextParts_e, ByRef toLan As String, ByRef spLan As String)
        Dim i As Long, k As Long
        Dim newDimensiontext, Dim_prefix, Dim_suffix As String

        ' An empty part is left untouched and SetText is not called.
        If swDispDim.GetText(textPart) = "" Then
            'Dimension hat keinen DimensionText Informationsgehalt in prefix, text oder suffix
        Else
            Dim varRet As Object = Nothing
            Dim varProps As Object = Nothing
            ' GetTextFormatItems returns the item count and fills varRet with the text items; a
            ' count of 0 leaves the dimension unchanged.
            i = swDispDim.GetTextFormatItems(textPart, varRet, varProps)

            k = 0
            If Not i = 0 Then
                newDimensiontext = ""
                For k = LBound(varRet) To UBound(varRet)
                    ' Items such as "<DIM>" are dimension value placeholders and are copied as
                    ' they are.
                    If varRet(k).StartsWith("<") And varRet(k).EndsWith(">") Then
                        'enthält einen Dimensionswert
                        newDimensiontext = newDimensiontext + varRet(k)
                    ElseIf varRet(k) = " " Then
                        'enthält eine Space, aufnehmen
                        newDimensiontext = newDimensiontext + " "
                    ElseIf varRet(k) = "" Then
                        'enthält kein text, trotzdem addieren
                        newDimensiontext = newDimensiontext + ""
                    Else
                        ' Suchtext am Anfang
                        Dim_prefix = varRet(k).ToString.Substring(0, varRet(k).ToString.Length - varRet(k).ToString.TrimStart(" "c).Length)
                        ' Suchtext am Ende
                        Dim_suffix = varRet(k).ToString.Substring(varRet(k).ToString.Length - (varRet(k).ToString.Length - varRet(k).ToString.TrimEnd(" "c).Length))
                        ' For "  Bohrung " the prefix is the two leading spaces (length 10 minus
                        ' TrimStart length 8) and the suffix is the one trailing space, so the
                        ' result is "  " + translate("Bohrung") + " ".
                        newDimensiontext = newDimensiontext + Dim_prefix + translate(varRet(k).ToString.Trim, toLan, spLan) + Dim_suffix
                    End If
                Next

                ' The whole part is replaced at once with the rebuilt text.
                swDispDim.SetText(textPart, newDimensiontext)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Selects every block instance on every sheet, then explodes all of them in one call.
    ''' </summary>
    Public Sub explodeBlocks(ByRef swModel As SldWorks.ModelDoc2)

        Dim swDrawing As SldWorks.DrawingDoc
        Dim swView As SldWorks.View
        Dim swBlockInst As SldWorks.BlockInstance
        Dim i As Integer
        Dim vSheet As Object

        swDrawing = swModel
        Dim selData As SelectData
        selData = swModel.SelectionManager.CreateSelectData
        ' The selection is cleared first so that only block instances are exploded.
        swModel.ClearSelection2(True)
        vSheet = swDrawing.GetSheetNames
        For i = 0 To UBound(vSheet) Step 1
            swDrawing.ActivateSheet(vSheet(i))
            swView = swDrawing.GetFirstView
            Do While Not swView Is Nothing
                swBlockInst = swView.GetFirstBlockInstance
                Do While Not swBlockInst Is Nothing
                    ' Select3 with True appends to the selection, so instances from all views and
                    ' sheets collect before the single explode.
                    swBlockInst.GetAnnotation.Select3(True, selData)
                    swBlockInst = swBlockInst.GetNext
                Loop
                swView = swView.GetNextView
            Loop
        Next

        swDrawing.ExplodeBlockInstance()


    End Sub
    ''' <summary>
    ''' True when name starts with "LANG_" and the rest begins with lang: "LANG_english_title" with
    ''' lang "english" gives True.
    ''' </summary>
    Public Function isLanguage(ByRef name As String, ByRef lang As String) As Boolean

        isLanguage = False
        If Left(name, 5) = "LANG_" AndAlso Left(Right(name, Len(name) - 5), Len(lang)) = lang Then isLanguage = True

    End Function

    ''' <summary>
    ''' Returns the text between "LANG_" and the next underscore: "LANG_english_title" gives
    ''' "english"; names without the prefix give "".
    ''' </summary>
    Public Function getLanguage(ByRef name As String) As String

        Dim i As Integer
        Dim key As String = ""
        If Left(name, 5) = "LANG_" Then
            i = InStr(6, name, "_")
            key = Mid(name, 6, i - 6)
        End If
        getLanguage = key

    End Function

    ''' <summary>
    ''' Stores a custom property whose name is sPropName behind a fixed prefix; setting CustomInfo2
    ''' afterwards assigns the value whether or not the add created the property.
    ''' </summary>
    Public Sub SetProp(ByRef oDoc As SldWorks.ModelDoc, ByRef sPropName As String, ByRef sPropValue As String)

        oDoc.AddCustomInfo3("", "LANDMAN_" & sPropName, 30, "")
        oDoc.CustomInfo2("", "LANDMAN_" & sPropName) = sPropValue

    End Sub
    ''' <summary>
    ''' Reads the custom property under the same prefixed name that SetProp writes.
    ''' </summary>
    Public Function GetProp(ByRef oDoc As SldWorks.ModelDoc, ByRef sPropName As String) As String


        GetProp = oDoc.CustomInfo2("", "LANDMAN_" & sPropName)

    End Function

    ''' <summary>
    ''' Reads one ini value into a 256-character buffer and returns the first sRet characters; the
    ''' Windows call returns txtValue when the key is missing, and when it returns 0 the function
    ''' returns Nothing.
    ''' </summary>
    Public Function getString(ByRef txtSection As String, ByRef txtKey As String, ByRef txtValue As String, ByVal txtFilename As String) As String

        Dim sBuf As New System.Text.StringBuilder(256)
        Dim sRet As Integer
        Static showMsg As Integer = 1
        sRet = GetPrivateProfileString(txtSection, txtKey, txtValue, sBuf, sBuf.Capacity, txtFilename)

        If sRet > 0 Then
            ' sRet is the number of characters copied, so a stored "abc" gives 3 and returns
            ' "abc".
            getString = Left(sBuf.ToString, sRet)
            Return getString
        ElseIf showMsg = 1 And sRet <> 0 Then
            MessageBox.Show("Aus INI Datei kann nicht gelesen werden. Entweder der Eintrag existiert nicht oder Sie haben nicht genug Schreib/Leserechte.", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Function

    ''' <summary>
    ''' Reads a registry value into KeyVal and returns True; if the key cannot be opened or the
    ''' value cannot be read, KeyVal becomes "" and the result is False.
    ''' </summary>
    Public Function GetKeyValue(ByRef KeyRoot As Integer, ByRef KeyName As String, ByRef SubKeyRef As String, ByRef KeyVal As String) As Boolean

        Dim i As Integer
        Dim Handle As Integer
        Dim rc As Integer
        Dim keyValType As Integer
        Dim tmpVal As String
        Dim KeyValSize As Integer

        '------------------------------------------------------------
        ' Open RegKey Under KeyRoot {HKEY_LOCAL_MACHINE...}
        '------------------------------------------------------------
        rc = RegOpenKeyEx(KeyRoot, KeyName, 0, KEY_READ, Handle)   ' Open Registry Key

        ' A missing key jumps to the cleanup, which sets KeyVal to "" and returns False.
        If rc <> ERROR_SUCCESS Then GoTo GetKeyError          ' Handle Error...

        ' The buffer holds 1024 null characters and KeyValSize tells the API that size; on success
        ' the call replaces it with the number of bytes written.
        tmpVal = New String(vbNullChar, 1024)          ' Allocate Variable Space
        KeyValSize = 1024                              ' Mark Variable Size

        '
        '------------------------------------------------------------
        ' Retrieve Registry Key Value...
        '------------------------------------------------------------
        rc = RegQueryValueEx(Handle, SubKeyRef, 0, keyValType, tmpVal, KeyValSize) ' Get/Create Key Value

        If rc <> ERROR_SUCCESS Then GoTo GetKeyError             ' Handle Errors

        ' When the last counted character is a terminating null it is dropped, so a 4-byte "abc"
        ' plus null becomes "abc".
        If Asc(Mid(tmpVal, KeyValSize, 1)) = 0 Then           ' Win95 Adds Null Terminated String...
            tmpVal = Left(tmpVal, KeyValSize - 1)            ' Null Found, Extract From String
        Else                                                  ' WinNT Does NOT Null Terminate String...
            tmpVal = Left(tmpVal, KeyValSize)                ' Null Not Found, Extract String Only
        End If
        '
        '------------------------------------------------------------
        ' Determine Key Value Type For Conversion...
        '------------------------------------------------------------
        Select Case keyValType                                ' Search Data Types...
            ' For value types other than REG_SZ and REG_DWORD, KeyVal is left as passed in, yet
            ' the function still returns True.
            Case REG_SZ            ' String Registry Key Data Type
                KeyVal = tmpVal                                  ' Copy String Value
            Case REG_DWORD         ' Double Word Registry Key Data Type
                ' Characters are read from last to first so the most significant byte comes first,
                ' then "&h" plus those hex digits is formatted as a number.
                For i = Len(tmpVal) To 1 Step -1                       ' Convert Each Bit
                    KeyVal = KeyVal + Hex(Asc(Mid(tmpVal, i, 1)))     ' Build Value Char. By Char.
                Next
                KeyVal = VB6.Format("&h" + KeyVal)
        End Select

        GetKeyValue = True                ' Return Success
        rc = RegCloseKey(Handle)          ' Close Registry Key
        Exit Function                     ' Exit

GetKeyError: ' Cleanup After An Error Has Occured...
        KeyVal = ""                        ' Set Return Val To Empty String
        GetKeyValue = False                ' Return Failure
        rc = RegCloseKey(Handle)           ' Close Registry Key

    End Function 'GetKeyValue()

    ''' <summary>
    ''' Writes KeyVal as a REG_SZ value under an existing key; if the key cannot be opened or the
    ''' write fails, the caller's KeyVal is cleared and False is returned.
    ''' </summary>
    Public Function SetKeyValue(ByRef KeyRoot As Integer, ByRef KeyName As String, ByRef SubKeyRef As String, ByRef KeyVal As String) As Boolean
        Dim Handle As Integer
        Dim rc As Integer

        '------------------------------------------------------------
        ' Open RegKey Under KeyRoot {HKEY_LOCAL_MACHINE...}
        '------------------------------------------------------------
        rc = RegOpenKeyEx(KeyRoot, KeyName, 0, KEY_ALL_ACCESS, Handle) ' Open Registry Key

        ' RegOpenKeyEx only opens existing keys, so a key that does not exist ends here with
        ' False.
        If rc <> ERROR_SUCCESS Then GoTo SetKeyError         ' Handle Error

        '------------------------------------------------------------
        ' Create/Modify Key
        '------------------------------------------------------------
        Dim KeyValSize As Integer
        ' The size counts the terminating null, so "abc" is written as 4 bytes.
        KeyValSize = Len(KeyVal) + 1
        rc = RegSetValueExString(Handle, SubKeyRef, _
        0, REG_SZ, KeyVal, KeyValSize)       ' Create/Modify Value

        If rc <> ERROR_SUCCESS Then GoTo SetKeyError         ' Handle Error

        SetKeyValue = True                          ' Return Success
        rc = RegCloseKey(Handle)           ' Close Registry Key
        Exit Function                      ' Exit

SetKeyError:     ' Clean Up After An Error Has Occured...
        KeyVal = ""                               ' Set KeyVal To Empty String
        SetKeyValue = False                       ' Return Failure
        rc = RegCloseKey(Handle)           ' Close Registry Key

    End Function


    Public Function refreshOrReConnect() As String

        Dim conn As Integer
        Dim rc As String


        refreshOrReConnect = ""

        trcMsg("refresh")

        If conn = 0 Then
            trcMsg("reconnect")
            If conn = 0 Then refreshOrReConnect = rc
        End If

    End Function

    ''' <summary>
    ''' Doubles single quotes for SQL string literals: "O'Neil" becomes "O''Neil".
    ''' </summary>
    Public Function escapeSQL(ByRef Text As String) As String

        escapeSQL = Replace(Text, "'", "''")

    End Function

    ''' <summary>
    ''' Returns the file name without folder and extension: "C:\a\part.v1.sldprt" gives "part.v1",
    ''' and a name without a dot is returned whole.
    ''' </summary>
    Public Function GetFileNameNoExt(ByVal Dateipfad As String) As String

        'Nehme nach dem letzten "\" bis vor den letzten "."

        ' letzter "\"
        On Error GoTo Fehler
        ' Each pass drops everything up to and including the first backslash, until none is left.
        While InStr(1, Dateipfad, "\", CompareMethod.Text) > 0
            Dateipfad = Mid(Dateipfad, InStr(1, Dateipfad, "\", CompareMethod.Text) + 1)
        End While
        Dim i As Integer
        i = Len(Dateipfad)
        ' letzter "."
        While i > 0 And Not Mid(Dateipfad, i, 1) = "."
            ' Walks back from the end to the last dot; i stays 0 when there is none.
            i = i - 1
        End While
' The error label falls through to the same result code, so after an error the name is returned as
' far as it was processed.
Fehler:
        If i > 0 Then
            Return Mid(Dateipfad, 1, i - 1)
        Else
            Return Dateipfad
        End If

    End Function

    ''' <summary>
    ''' Returns whether a file exists at the path, using FileInfo.Exists.
    ''' </summary>
    Public Function ExistsFile(ByVal Filename As String) As Boolean

        Dim fi As New System.IO.FileInfo(Filename)
        If fi.Exists Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Copies a file, overwriting only when over is True; any failure is traced and returns False
    ''' instead of throwing.
    ''' </summary>
    Public Function CopyFile(ByVal Oldname As String, ByVal NewName As String, Optional ByVal over As Boolean = False) As Boolean

        Dim msg As String

        Try
            System.IO.File.Copy(Oldname, NewName, over)
        Catch ex As IO.IOException
            ' An IOException is traced as a target that already exists, together with the
            ' exception text.
            msg = "Fehler beim Kopieren: Datei schon vorhanden." & NewName
            trcMsg(msg)
            trcMsg(ex.Message)
            Return False
        Catch except As Exception
            msg = Oldname & " kann nicht nach " & NewName & "kopiert werden."
            trcMsg(msg)
            Return False
        End Try

        Return True

    End Function


End Module 'modTools
