Imports System.Runtime.InteropServices

Imports System.Windows.Forms
Imports SldWorks
Imports Microsoft.VisualBasic.Compatibility

Imports Aladdin.HASP
Imports System.Management

''' <summary>
''' COM-visible add-in class: SolidWorks creates it through the fixed Guid and ProgId, calls
''' ConnectToSW when loading and DisconnectFromSW when unloading, and in between invokes the public
''' an* subs by name from menu and toolbar entries.
''' </summary>
<Guid("64EF8A22-EF87-4083-91C7-A2006759773D"), ProgId("LANDMAN2013.LANDMAN")> Public Class LANDMAN
    Implements SWPublished.SwAddin

#Region "Local Variables"
    ''' <summary>
    ''' Add-in identifier that SolidWorks passes to ConnectToSW; every later menu, toolbar and
    ''' callback registration must pass it back so SolidWorks routes commands to this instance.
    ''' </summary>
    Dim iCookie As Integer
    ''' <summary>
    ''' Toolbar handle returned by AddToolbar4; DisconnectFromSW needs the same value to remove the
    ''' toolbar again.
    ''' </summary>
    Dim iToolBarID As Integer
    ''' <summary>
    ''' Parent menu caption that every AddMenuItem2 call targets through its "@" suffix; RemoveMenu
    ''' uses it again, so it must not change between connect and disconnect.
    ''' </summary>
    Dim menuName As String

    ''' <summary>
    ''' Running SolidWorks application, set in ConnectToSW; every handler reads ActiveDoc from it,
    ''' so handlers assume the connection has already happened.
    ''' </summary>
    Public iSldWorks As SldWorks.SldWorks
    ''' <summary>
    ''' Property-manager pages created once at the end of ConnectToSW and reused on each menu call;
    ''' the handlers only swap in the current document before showing them.
    ''' </summary>
    Dim pmpInsert As PMHInsert
    Dim pmpAddWord As PMHAddWord
    Dim pmpTranslate As PMHTranslate
    Dim pmpTranslateFeat As PMHTranslateFeat

    ''' <summary>
    ''' Hex string built from the MD5 bytes in the serial-number check; being a field, it keeps its
    ''' content between calls.
    ''' </summary>
    Dim Res As String = ""
    Dim Tmp As String = ""

    Dim mc As ManagementClass                ' the WMI class
    Dim mo As ManagementObject               ' WMI object from the WMI class
    Dim moc As System.Management.ManagementObjectCollection
    ''' <summary>
    ''' MAC address of the network adapter chosen during ConnectToSW; the serial-number check hashes
    ''' it, and the MAC check overwrites it while searching for a match.
    ''' </summary>
    Dim mac_address As String

    ''' <summary>
    ''' Dongle session state kept across calls: ConnectToSW creates the key and logs in, and
    ''' anTranslate and anDictionary log out and back in on the same key object.
    ''' </summary>
    Dim status As HaspStatus
    Dim feature As HaspFeature
    Dim vendorCode As String = "YOUR_HASP_VENDOR_CODE"
    Dim key As Hasp

#End Region

    ''' <summary>
    ''' Runs during COM registration; writes the keys SolidWorks reads to list the add-in and to
    ''' load it at startup.
    ''' </summary>
    <ComRegisterFunction()> _
       Public Shared Sub RegisterFunction(ByVal t As Type)

        Dim regKey, rkCU As Microsoft.Win32.RegistryKey

        Dim key, keyCU As String

        'Open or create the key
        Dim rkLM As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine

        rkCU = Microsoft.Win32.Registry.CurrentUser

        ' The add-in entry is keyed by the class GUID wrapped in braces, so registration and
        ' unregistration build exactly the same path.
        key = "SOFTWARE\\SolidWorks\\SolidWorks 2013\\Addins\\{" + t.GUID.ToString() + "}"

        ' CreateSubKey opens the key if it already exists, so registering twice overwrites the
        ' values instead of failing.
        regKey = rkLM.CreateSubKey(key)

        'Set a value
        regKey.SetValue(Nothing, 1) ' 0 = disabled, 1 = enabled
        regKey.SetValue("Description", "Werkzeug zum Übersetzen von Zeichnungen")

        regKey.SetValue("Title", "LANDMAN 2013")

        keyCU = "Software\\SolidWorks\\AddInsStartup\\{" + t.GUID.ToString() + "}"

        ' The per-user AddInsStartup entry with default value 1 makes SolidWorks load the add-in
        ' on start for the current user.
        regKey = rkCU.CreateSubKey(keyCU)

        regKey.SetValue(Nothing, 1) ' 0 = disabled, 1 = enabled

        Dim regkey2 As Microsoft.Win32.RegistryKey
        ' Copies the "home" value from the 32-bit registry view into the native product key; any
        ' exception, including a missing key, is swallowed so registration still succeeds.
        Try
            regkey2 = rkLM.CreateSubKey("SOFTWARE\SOLDAFEN-SOLUTION\LANDMAN 2013")

            If rkLM.OpenSubKey("SOFTWARE\Wow6432Node\SOLDAFEN-SOLUTION\LANDMAN 2013").GetValue("home") <> "" Then
                regkey2.SetValue("home", rkLM.OpenSubKey("SOFTWARE\Wow6432Node\SOLDAFEN-SOLUTION\LANDMAN 2013").GetValue("home"))
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Reverses RegisterFunction by deleting the same machine and per-user keys built from the
    ''' class GUID.
    ''' </summary>
    <ComUnregisterFunction()> _
    Public Shared Sub UnregisterFunction(ByVal t As Type)

        Dim regKey, rkCU As Microsoft.Win32.RegistryKey

        Dim key, keyCU As String

        'Open or create the key
        regKey = Microsoft.Win32.Registry.LocalMachine

        rkCU = Microsoft.Win32.Registry.CurrentUser
        key = "SOFTWARE\\SolidWorks\\SolidWorks 2013\\Addins\\{" + t.GUID.ToString() + "}"

        regKey.DeleteSubKey(key)

        keyCU = "Software\\SolidWorks\\AddInsStartup\\{" + t.GUID.ToString() + "}"

        rkCU.DeleteSubKey(keyCU)


    End Sub

    ''' <summary>
    ''' Entry point SolidWorks calls when loading the add-in; checks the SolidWorks version,
    ''' prepares files, applies the licence rules, and only then builds menus, toolbar and panes;
    ''' returning False makes SolidWorks reject the load.
    ''' </summary>
    Public Function ConnectToSW(ByVal ThisSW As Object, ByVal Cookie As Integer) As Boolean Implements SWPublished.SwAddin.ConnectToSW

        ' Any runtime error jumps to ErrorHandler, which reports it and resumes at the following
        ' statement, so a failing step does not stop the remaining setup.
        On Error GoTo ErrorHandler

        ' Both the instance field and the shared theApp hold the same application object; theApp
        ' is used by the version check and the trace output.
        iSldWorks = CType(ThisSW, SldWorks.SldWorks)
        theApp = CType(ThisSW, SldWorks.SldWorks)

        Dim BoolStatus As Boolean


        '<DEBUG> 
        If Not theApp.RevisionNumber.StartsWith(MAJOR_VERSION_NUMERIC) Then
            ' The revision string must start with MAJOR_VERSION_NUMERIC; otherwise the load is
            ' refused before any callbacks or menus are registered.
            trcMsg("SolidWorks 2013 wird benötigt! (" & theApp.RevisionNumber & ")")
            MsgBox("SolidWorks 2013 wird benötigt! (" & theApp.RevisionNumber & ")", MsgBoxStyle.Information, "LANDMAN 2013")
            ConnectToSW = False
            Exit Function
        End If
        '</DEBUG>

        iCookie = Cookie
        'Setup two callbacks to SolidWorks
        BoolStatus = iSldWorks.SetAddinCallbackInfo(VB6.GetHInstance().ToInt32(), Me, iCookie)

        '------ Initialisieren und Suchen nach Key ---------------------
        'Specify the WMI Class
        initGlobalVars()    'reload inifile to pick up the path from the registry which was written just by now

        ' Reads every network adapter configuration through WMI; the collection is kept in moc and
        ' walked again by the MAC licence check.
        mc = New ManagementClass("Win32_NetworkAdapterConfiguration")

        'Using the MagementClass, get all objects of the WMI class specified
        moc = mc.GetInstances

        'Now do housekeeping on the ManagementObjectCollection called moc
        For Each mo In moc

            'In the ManagementObjectCollection moc, extract objects that
            'have their property IPEnabled set to True

            If CBool(mo("IPEnabled")) = True Then

                'found out that it works well for bluetooth and lan (lan usually records)
                trcMsg("Gefundene Netzwerk-karte=" & mo("MacAddress").ToString)
                ' Each IP-enabled adapter overwrites mac_address, so the value kept is the last
                ' IP-enabled adapter in WMI enumeration order.
                mac_address = mo("MacAddress").ToString
            End If

        Next
        trcMsg("Verwendete MAC=" & mac_address)
        If Filepath Is Nothing Then
            trcMsg("In Config.ini kein SWX_PATH vorhanden. Wird nun angelegt ...")
        End If

        ' When haspdnert.dll is missing from Filepath, the path is written to the ini file and the
        ' five runtime DLLs are copied there from the home bin folder; on later starts the file
        ' exists and this block is skipped.
        If Not ExistsFile(Filepath & "haspdnert.dll") Then
            BoolStatus = WritePrivateProfileString("General", "SWX_Path", Filepath, prefIniFile)
            If BoolStatus = False Then Call error_msg()
            trcMsg("In Config.ini jetzt SWX_PATH vorhanden.")

            CopyFile(prefHomePath & "\bin\haspdnert.dll", Filepath & "haspdnert.dll", False)
            CopyFile(prefHomePath & "\bin\haspdnert_x64.dll", Filepath & "haspdnert_x64.dll", False)
            CopyFile(prefHomePath & "\bin\hasp_windows_86396.dll", Filepath & "hasp_windows_86396.dll", False)
            CopyFile(prefHomePath & "\bin\hasp_windows_x64_86396.dll", Filepath & "hasp_windows_x64_86396.dll", False)
            CopyFile(prefHomePath & "\bin\msvcr71.dll", Filepath & "msvcr71.dll", False)
        End If
        '------------------------------------------------------------
        trcMsg("LANDMAN 2013 SP0.0")

        trcMsg("Build: " & My.Application.Info.Version.Revision)
        trcMsg("SolidWorks: " & theApp.RevisionNumber)
        trcMsg("Version: " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision)
        trcMsg("LicenceType: " & prefLicenceType)
        trcMsg("LicenceCode: " & prefLicenceCode)
        trcMsg("Serial Number: " & prefSWXSerial)

        ' Demo mode keeps a start counter in the registry; a fixed licence code value skips all
        ' licence checks in this and the following branches.
        If prefLicenceType = "Demoversion" And prefLicenceCode <> "D3I4D9G9S3L2C1F1I3G" Then
            trcMsg("Demo-Mode")
            Dim hkey As Integer
            Dim RegValue As String
            ' Predefined root handle for HKEY_CLASSES_ROOT, the hive that holds the counter.
            hkey = &H80000000

            ' A missing counter value counts as expired; e.g. a stored "5" shows 20 - 5 = 15
            ' remaining starts and writes back "6", while "21" refuses the load.
            If GetKeyValue(hkey, "XYZ.Abc", "count", RegValue) Then
                If CShort(RegValue) > 20 Then
                    MsgBox("Demolizenz ist abgelaufen!")
                    Return False
                Else
                    MsgBox("Demoversion LANDMAN 2013. Verbleibende Starts: " & 20 - RegValue)
                    If SetKeyValue(hkey, "XYZ.Abc", "count", CStr(CShort(RegValue) + 1)) = False Then
                        MsgBox("Demolizenz ist abgelaufen!", , "LANDMAN")
                        Return False
                    End If
                End If
            Else
                MsgBox("Demolizenz ist abgelaufen!")
                Return False
            End If
        Else
            ' Licence-server mode logs in to feature 6 on the dongle; the login stays open so the
            ' handlers can log out and in again later.
            If prefLicenceType = "Lizenzserver" And prefLicenceCode <> "D3I4D9G9S3L2C1F1I3G" Then
                trcMsg("Lizenzserver-Mode")

                feature = HaspFeature.FromFeature(6)    ' FeatureID
                key = New Hasp(feature)

                status = key.Login(vendorCode)
                If status <> HaspStatus.StatusOk Then
                    trcMsg("USB-Key Fehler aufgetreten.")

                    ' Specific cases
                    If status = HaspStatus.TooManyUsers Then
                        trcMsg("Fehler: Too many Users")
                        MessageBox.Show("Too many users", "Error LANDMAN 2013", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ElseIf status = HaspStatus.HaspNotFound Then
                        trcMsg("Fehler: USB-Key nicht vorhanden oder zuviele User")
                        MessageBox.Show("USB-Key not found", "Error LANDMAN 2013", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    Return False
                End If

            ElseIf prefLicenceCode <> "D3I4D9G9S3L2C1F1I3G" Then
                '------ Prüfung auf Seriennummer ------------------------
                trcMsg("Full-Mode")

                If prefLicenceType = "Seriennummer" Then
                    trcMsg("Prüfe Seriennummer...")
                    Dim Copy As String
                    ' Copy is computed from the SolidWorks serial but not used in the comparison
                    ' below, which depends only on the MAC address.
                    Copy = Replace(prefSWXSerial, "0", "A")   'trial and error, to get rid of 0
                    trcMsg(prefLicenceCode)

                    trcMsg("Verwendete MAC=" & mac_address)
                    ' The expected licence code is the MD5 of the chosen MAC address with "45"
                    ' appended, written as uppercase hex.
                    Dim lic As String = mac_address & "45"

                    Dim byteText() As Byte = System.Text.Encoding.UTF8.GetBytes(lic)

                    'Hash the text.  
                    Dim md5 As System.Security.Cryptography.MD5CryptoServiceProvider = New System.Security.Cryptography.MD5CryptoServiceProvider
                    Dim aftMD5() As Byte = md5.ComputeHash(byteText)

                    ' Hex drops leading zeros, so single digits are padded; e.g. byte 10 gives
                    ' "A", padded to "0A", and all 16 bytes give a 32-character string compared
                    ' with the stored code.
                    For j As Integer = 0 To aftMD5.Length - 1
                        Tmp = Hex(aftMD5(j))
                        If Len(Tmp) = 1 Then
                            Tmp = "0" & Tmp
                        End If
                        Res = Res & Tmp
                    Next
                    Debug.Print(Res)

                    If Res <> prefLicenceCode Then
                        trcMsg("Seriennummer nicht ok")
                        MessageBox.Show("Kein gültiger Lizenzcode vorhanden!", "Error", MessageBoxButtons.OK)

                        Return False
                    Else
                        trcMsg("Seriennummer: OK")
                    End If

                Else
                    trcMsg("Prüfe MAC-Adresse...")
                    trcMsg(prefLicenceCode)
                    ' Decrypted licence code is expected as three dot-separated parts: product
                    ' tag, two-digit SolidWorks version, and a MAC address without colons, such as
                    ' "LNDM.13.001122334455".
                    Dim strArr() As String = CStr(DecryptData(prefLicenceCode)).Split("."c)

                    If strArr(0) <> "LNDM" Then
                        MsgBox("Kein gültiger Lizenzcode für LANDMAN vorhanden!")
                        Return False
                    End If

                    If strArr(1) <> "13" Then
                        MsgBox("Kein gültiger Lizenzcode für LANDMAN mit Solidworks 2013 vorhanden!")
                        Return False
                    End If

                    Dim BreakLoop As Boolean = False
                    ' Walks the adapters again and accepts the licence if any IP-enabled adapter
                    ' matches once its colons are removed, e.g. "00:11:22:33:44:55" becomes
                    ' "001122334455".
                    For Each mo In moc
                        If CBool(mo("IPEnabled")) = True Then
                            mac_address = mo("MacAddress").ToString

                            If mac_address.Replace(":", "") = strArr(2) Then
                                BreakLoop = True
                                Exit For
                            End If
                        End If
                    Next

                    trcMsg("Verwendete MAC=" & mac_address)
                    ' Without a match, mac_address holds the last adapter checked, which is the
                    ' address shown in the message.
                    If BreakLoop = False Then
                        MsgBox("Kein gültiger Lizenzcode für LANDMAN und MAC-Adresse: " & mac_address & " vorhanden!")
                        Return False
                    End If

                    trcMsg("MAC-Adresse: OK")
                End If
            Else
                trcMsg("Full-Mode (Universalcode)")
            End If
        End If

        'Menu
        menuName = "LANDMAN"
        ' Loads the localized captions (lstrTranslate, lstrDictionary and the others) before they
        ' are used as menu item and toolbar texts.
        setNLSLanguage()

        ' The same parent menu is added for each of the four document type codes 0 to 3, so it is
        ' available in every document state; items below are then added per code.
        BoolStatus = iSldWorks.AddMenu(0, menuName, 4)
        BoolStatus = iSldWorks.AddMenu(1, menuName, 4)
        BoolStatus = iSldWorks.AddMenu(3, menuName, 4)
        BoolStatus = iSldWorks.AddMenu(2, menuName, 4)

        '-- Übersetzen (Tools) -----------------------------------------------------------
        BoolStatus = iSldWorks.AddMenuItem2(3, iCookie, lstrTranslate & "...@" & menuName, -1, "anTranslate", "DocNONE_ItemUpdate", "Optionen")
        ' The callback names given as strings must match public subs of this class exactly,
        ' because SolidWorks calls them by name on the object passed to SetAddinCallbackInfo.
        BoolStatus = iSldWorks.AddMenuItem2(1, iCookie, lstrTranslate & "...@" & menuName, -1, "anTranslateFeat", "DocNONE_ItemUpdate", "Überstzen")
        BoolStatus = iSldWorks.AddMenuItem2(2, iCookie, lstrTranslate & "...@" & menuName, -1, "anTranslateFeat", "DocNONE_ItemUpdate", "Überstzen")
        '-- Textblock einfügen (Tools) ---------------------------------------------------
        BoolStatus = iSldWorks.AddMenuItem2(3, iCookie, lstrInsert & "...@" & menuName, -1, "anInsertText", "DocNONE_ItemUpdate", "Optionen")
        '-- Text ins Wörterbuch aufnehmen -----------------------------------------------
        BoolStatus = iSldWorks.AddMenuItem2(3, iCookie, lstrGetText & "...@" & menuName, -1, "anAddWord", "DocNONE_ItemUpdate", "Texte aus der Zeichnung ins Wörterbuch übernehmen")
        '-- Wörterbuch (immer) ----------------------------------------------------------
        BoolStatus = iSldWorks.AddMenuItem2(0, iCookie, lstrDictionary & "@" & menuName, -1, "anDictionary", "DocNONE_ItemUpdate", "Optionen")
        BoolStatus = iSldWorks.AddMenuItem2(1, iCookie, lstrDictionary & "@" & menuName, -1, "anDictionary", "DocNONE_ItemUpdate", "Optionen")
        BoolStatus = iSldWorks.AddMenuItem2(3, iCookie, lstrDictionary & "@" & menuName, -1, "anDictionary", "DocNONE_ItemUpdate", "Optionen")
        BoolStatus = iSldWorks.AddMenuItem2(2, iCookie, lstrDictionary & "@" & menuName, -1, "anDictionary", "DocNONE_ItemUpdate", "Optionen")
        '-- Hilfe (immer) ----------------------------------------------------------------
        BoolStatus = iSldWorks.AddMenuItem2(0, iCookie, "Hilfe@" & menuName, -1, "anHelp", "DocNONE_ItemUpdate", "Hilfe")
        BoolStatus = iSldWorks.AddMenuItem2(1, iCookie, "Hilfe@" & menuName, -1, "anHelp", "DocNONE_ItemUpdate", "Hilfe")
        BoolStatus = iSldWorks.AddMenuItem2(3, iCookie, "Hilfe@" & menuName, -1, "anHelp", "DocNONE_ItemUpdate", "Hilfe")
        BoolStatus = iSldWorks.AddMenuItem2(2, iCookie, "Hilfe@" & menuName, -1, "anHelp", "DocNONE_ItemUpdate", "Hilfe")


        BoolStatus = iSldWorks.AddMenuItem2(0, iCookie, "Info soldafen Solution@" & menuName, -1, "anInfo", "DocNONE_ItemUpdate", "Info")
        BoolStatus = iSldWorks.AddMenuItem2(1, iCookie, "Info soldafen Solution@" & menuName, -1, "anInfo", "DocNONE_ItemUpdate", "Info")
        BoolStatus = iSldWorks.AddMenuItem2(3, iCookie, "Info soldafen Solution@" & menuName, -1, "anInfo", "DocNONE_ItemUpdate", "Info")
        BoolStatus = iSldWorks.AddMenuItem2(2, iCookie, "Info soldafen Solution@" & menuName, -1, "anInfo", "DocNONE_ItemUpdate", "Info")

        '--- Toolbar ---------------------------------------------------------------------
        iToolBarID = iSldWorks.AddToolbar4(iCookie, "LANDMAN", prefHomePath & "\icons\tbar.bmp", prefHomePath & "\icons\tbar.bmp", -1, 9)
        ' Toolbar command indexes 0 to 2 select the matching image from the bitmap strip loaded
        ' with AddToolbar4.
        BoolStatus = iSldWorks.AddToolbarCommand2(iCookie, iToolBarID, 0, "anTranslate", "", lstrTranslate, "Übersetzen von Textblöcken")
        BoolStatus = iSldWorks.AddToolbarCommand2(iCookie, iToolBarID, 1, "anDictionary", "", lstrDictionary, "Bearbeiten des Wörterbuchs")
        BoolStatus = iSldWorks.AddToolbarCommand2(iCookie, iToolBarID, 2, "anInsertText", "", "Textblock", "Einfügen eines Textblocks aus dem Wörterbuch")

        ' Panes are created last, after licensing succeeded, because every early Return False
        ' leaves them unset and the handlers need them.
        pmpInsert = New PMHInsert
        pmpTranslate = New PMHTranslate
        pmpTranslateFeat = New PMHTranslateFeat

        pmpAddWord = New PMHAddWord

        ConnectToSW = True

        Exit Function
        '-------------------------------------------------------------------------------------
        ' Fehlerbehandlung
        '-------------------------------------------------------------------------------------
ErrorHandler:
        ' Reports the error with its source labels; Resume Next then continues after the failing
        ' statement.
        Call errMsg(Err, "EDMAddIn", "SwAddin_ConnectToSW")
        Resume Next
    End Function

    ''' <summary>
    ''' Removes the four parent menus and the toolbar registered in ConnectToSW, using the stored
    ''' menuName, cookie and toolbar ID.
    ''' </summary>
    Public Function DisconnectFromSW() As Boolean Implements SWPublished.SwAddin.DisconnectFromSW

        Dim BoolStatus As Boolean

        BoolStatus = iSldWorks.RemoveMenu(0, menuName, "")
        BoolStatus = iSldWorks.RemoveMenu(1, menuName, "")
        BoolStatus = iSldWorks.RemoveMenu(2, menuName, "")
        BoolStatus = iSldWorks.RemoveMenu(3, menuName, "")

        BoolStatus = iSldWorks.RemoveToolbar2(iCookie, iToolBarID)

        If prefLicenceType = "Lizenzserver" Then
        End If


    End Function

    ''' <summary>
    ''' Returns 0 when no document is open and 1 otherwise.
    ''' </summary>
    Public Function getBS() As Integer
        If iSldWorks.ActiveDoc Is Nothing Then
            getBS = 0
        Else
            getBS = 1
        End If

    End Function

    ''' <summary>
    ''' Opens the compiled help file in the Windows help viewer; the path is quoted so a home folder
    ''' containing spaces still works.
    ''' </summary>
    Sub anHelp()
        trcMsg("hh.exe " & prefHomePath & "\doc\manual.chm")
        Shell("hh.exe """ & prefHomePath & "\doc\manual.chm""", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' In licence-server mode each call logs out and back in to the dongle, so the seat is checked
    ''' again before the translation pane opens.
    ''' </summary>
    Sub anTranslate()
        Try
            Dim msg As String
            If prefLicenceType = "Lizenzserver" And prefLicenceCode <> "D3I4D9G9S3L2C1F1I3G" Then
                status = key.Logout()
                ' A failed logout is only traced; the login below still decides whether the
                ' command runs.
                If status <> HaspStatus.StatusOk Then
                    msg = "Logout in anTranslate funktionierte nicht."

                    trcMsg(msg)
                End If

                status = key.Login(vendorCode)
                If status <> HaspStatus.StatusOk Then
                    msg = "USB-Key Fehler aufgetreten."
                    trcMsg(msg)

                    If status = HaspStatus.TooManyUsers Then
                        msg = "Fehler: Too many Users"
                        trcMsg(msg)
                        MessageBox.Show("Too many users", "Error LANDMAN 2013", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ElseIf status = HaspStatus.HaspNotFound Then
                        msg = "Fehler: USB-Key nicht vorhanden oder zuviele User"
                        trcMsg(msg)
                        MessageBox.Show("USB-Key not found", "Error LANDMAN 2013", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ' On a failed login the pane is not shown.
                    Exit Sub
                End If
            End If
            ' The pane works on whatever document is active at the moment the command is chosen.
            pmpTranslate.oDoc = iSldWorks.ActiveDoc
            pmpTranslate.show()
        Catch ex As Exception

            ' Any exception, including one from the dongle calls, is shown with its stack trace
            ' instead of reaching SolidWorks.
            MsgBox(ex.Message & " " & ex.StackTrace)
        End Try
    End Sub

    Sub anTranslateFeat()
        If prefLicenceType = "Lizenzserver" And prefLicenceCode <> "D3I4D9G9S3L2C1F1I3G" Then
        End If
        ' Hands the currently active document to the feature translation pane before showing it.
        pmpTranslateFeat.oDoc = iSldWorks.ActiveDoc
        pmpTranslateFeat.show()

    End Sub

    Sub anInsertText()
        pmpInsert.oDoc = iSldWorks.ActiveDoc
        pmpInsert.show()
    End Sub

    Sub anAddWord()
        pmpAddWord.oDoc = iSldWorks.ActiveDoc
        pmpAddWord.show()
    End Sub

    ''' <summary>
    ''' Shows language, column and name of the first selected object, but only when its selection
    ''' type code is 15, 99 or 93.
    ''' </summary>
    Sub anProperties()
        'zeichnungselement selektiert?
        Dim SelType As Integer

        Dim swSelMgr As SelectionMgr
        swSelMgr = iSldWorks.ActiveDoc.SelectionManager
        SelType = swSelMgr.GetSelectedObjectType2(1)
        If SelType <> 15 And SelType <> 99 And SelType <> 93 Then
            MsgBox("Bitte ein Zeichnungselement auswählen!")
            Exit Sub
        Else
            Dim selName, selSpalte, selSpalteName As String

            ' From here on errors are ignored, so an object without GetName just leaves the
            ' message fields empty.
            On Error Resume Next
            'Return the current name translation
            Dim selObj As Object

            selObj = swSelMgr.GetSelectedObject5(1)

            Dim name As String

            name = selObj.GetName
            ' getLanguage maps the name to a language column, and languagesNames turns that column
            ' into the displayed language name.
            selSpalte = getLanguage(name)
            selObj.GetName = name
            selSpalteName = languagesNames(selSpalte)
            selName = swSelMgr.GetSelectedObject5(1).GetName

            MsgBox("Sprach: " & selSpalteName & vbCrLf & "Spalte: " & selSpalte & vbCrLf & "Name: " & selName, , "Texteigenschaften")
        End If

    End Sub

    ''' <summary>
    ''' Applies the same dongle logout and login as anTranslate, then opens the dictionary dialog
    ''' modally.
    ''' </summary>
    Sub anDictionary()
        Try
            Dim testStr As String
            If prefLicenceType = "Lizenzserver" And prefLicenceCode <> "D3I4D9G9S3L2C1F1I3G" Then
                status = key.Logout()
                If status <> HaspStatus.StatusOk Then
                    testStr = "Logout in anDictionary funktionierte nicht."

                    trcMsg(testStr)
                End If

                status = key.Login(vendorCode)
                If status <> HaspStatus.StatusOk Then
                    testStr = "USB-Key Fehler aufgetreten."
                    trcMsg(testStr)

                    If status = HaspStatus.TooManyUsers Then
                        testStr = "Fehler: Too many Users"
                        trcMsg(testStr)
                        MessageBox.Show("Too many users", "Error LANDMAN 2013", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ElseIf status = HaspStatus.HaspNotFound Then
                        testStr = "Fehler: USB-Key nicht vorhanden oder zuviele User"
                        trcMsg(testStr)
                        MessageBox.Show("USB-Key not found", "Error LANDMAN 2013", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    Exit Sub
                End If
            End If

            trcMsg("anDictionary begin")
            trcMsg("Dialog.Data1.Refresh")
            trcMsg("Dialog.show")

            Dim dlgDictionary As Dialog
            dlgDictionary = New Dialog
            dlgDictionary.ShowDialog()
            trcMsg("Dialog.Data1.Refresh")
            trcMsg("anDictionary end")
        Catch ex As Exception
            ' Exceptions are routed to the shared error reporter with the message as its location
            ' text.
            Call errMsg(Err, "modTools", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the info form modally; a new form instance is created on every call.
    ''' </summary>
    Sub anInfo()
        Dim frmInfo As frmInfo
        frmInfo = New frmInfo
        frmInfo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shown by ConnectToSW when writing SWX_Path to the ini file returns False, pointing the user
    ''' to missing write rights.
    ''' </summary>
    Public Sub error_msg()
        MessageBox.Show("Schreiben in Config.ini nicht erfolgreich. Bitte überprüfen Sie Ihre Rechte." & vbCrLf & "Fragen Sie bei Problemen Ihren Netzwerkadministrator.", "Error INRETO", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

End Class 'Addin
