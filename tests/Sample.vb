Imports System.Data.SqlClient

' The test's own world: a home folder with its config, the registry pointing at it, a drawing and a
' dictionary on the SQL Server stand-in that tests/run started (LANDMAN_SQL_PORT).
Public Module Sample

    ''' <summary>
    ''' Fresh deletes and rebuilds this folder, so nothing in it outlives a test.
    ''' </summary>
    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "landman-tests")
    Public ReadOnly Home As String = Path.Combine(Dir, "home")
    Public ReadOnly Drawing As String = Path.Combine(Dir, "drawing.txt")
    ''' <summary>
    ''' Both Sql and the add-in (through dbconnect in the config) use this same connection string.
    ''' </summary>
    Public ReadOnly ConnectionString As String = "Data Source=127.0.0.1," & Environment.GetEnvironmentVariable("LANDMAN_SQL_PORT") & ";Initial Catalog=LANDMAN;User ID=t;Password=t"

    ''' <summary>
    ''' String.Format in Fresh fills {0} with the connection string and {1} with the licence type,
    ''' so any literal brace in a custom config must be doubled.
    ''' </summary>
    Public Const Config As String =
        "[General]" & vbLf & "databasetype=sqlserver" & vbLf & "dbconnect={0}" & vbLf &
        "[Languages]" & vbLf & "count=1" & vbLf & "name_1=Französisch" & vbLf &
        "[Security]" & vbLf & "LicenceType={1}" & vbLf

    ' A new home (config with the given licence type, empty log) and drawing; the files the last
    ' start left open are closed, as at the end of the host's process.
    Public Sub Fresh(Optional ByVal licenceType As String = "Demoversion", Optional ByVal config As String = Config)
        ' A start can leave the log and protocol open, and the folder below cannot be deleted
        ' while they hold their files.
        If theLogFile IsNot Nothing Then theLogFile.Close()
        If theProtFile IsNot Nothing Then theProtFile.Close()
        theLogFile = Nothing : theProtFile = Nothing
        If Directory.Exists(Dir) Then Directory.Delete(Dir, True)
        ' config.ini goes into data and Protocol reads from log, so both folders must exist before
        ' the start.
        Directory.CreateDirectory(Path.Combine(Home, "data"))
        Directory.CreateDirectory(Path.Combine(Home, "log"))
        File.WriteAllText(Path.Combine(Home, "data", "config.ini"), String.Format(config, ConnectionString, licenceType))
        Dim registry = Path.Combine(Dir, "registry.ini")
        ' The home key points the add-in at the folder just built; LANDMAN_REGISTRY names this
        ' file for the run.
        File.WriteAllText(registry, "[HKEY_LOCAL_MACHINE\SOFTWARE\SOLDAFEN-SOLUTION\LANDMAN 2013]" & vbLf & "home=" & Home & vbLf)
        Environment.SetEnvironmentVariable("LANDMAN_REGISTRY", registry)
        ' One record per line, fields split by "|" with the kind first; these texts are what the
        ' translate and search tests rely on.
        File.WriteAllText(Drawing, String.Join(vbLf,
            "block|Kopf|Gezeichnet",
            "sheet|Blatt1",
            "note|LANG_german_1|Welle",
            "note|LANG_english_2|Shaft",
            "note|Titel|Welle|$PRPSHEET:""Benennung""",
            "note|Neu|Bolzen",
            "sfsymbol|Sym|geschliffen",
            "table|Tab|2|Position|Welle|1|Bolzen",
            "dim|Bohrung|Tiefe <DIM>  max|||",
            "insert|Kopf1|Kopf|Maßstab",
            "sheet|Blatt2",
            "note|N2|Welle"))
        ' Clearing the table first means every test sees exactly the rows below, and columns left
        ' out of an INSERT stay NULL.
        Sql("DELETE FROM tdictionary")
        Sql("INSERT INTO tdictionary (german, english, lang1, range) VALUES ('Welle', 'Shaft', 'Arbre', 'Mechanik')")
        Sql("INSERT INTO tdictionary (german, english, lang1, range) VALUES ('Wellenmutter', 'Shaft nut', 'Ecrou', 'Mechanik')")
        Sql("INSERT INTO tdictionary (german, english, range) VALUES ('Kunde''s Rohr', 'Customer''s tube', 'Rohre')")
        Sql("INSERT INTO tdictionary (german, english, lang1) VALUES ('geschliffen', 'ground', 'rectifié')")
        Sql("INSERT INTO tdictionary (german, english) VALUES ('Tiefe', 'Depth')")
        Sql("INSERT INTO tdictionary (german, english) VALUES ('Position', 'Item')")
        Sql("INSERT INTO tdictionary (german, english) VALUES ('Gezeichnet', 'Drawn')")
        Sql("INSERT INTO tdictionary (german) VALUES ('Maßstab')")
    End Sub

    ' Runs the example host with these arguments (the drawing's path stands for "drawing").
    Public Function Start(ByVal ParamArray args() As String) As String
        ' The literal argument "drawing" is replaced by the path of the test drawing; the host's
        ' collected output comes back as one string.
        Example.Run(args.Select(Function(a) If(a = "drawing", Drawing, a)).ToArray())
        Return Example.Output.ToString()
    End Function

    ''' <summary>
    ''' Runs any statement; for one without a result set the list stays empty.
    ''' </summary>
    Public Function Sql(ByVal text As String) As List(Of String)
        Dim rows As New List(Of String)
        Using conn As New SqlConnection(ConnectionString)
            conn.Open()
            Using r = New SqlCommand(text, conn).ExecuteReader()
                ' Do…Loop While reads the first result set before asking NextResult, so every set
                ' a batch returns is collected.
                Do
                    While r.Read()
                        ' Each row becomes its cells joined by "|", with NULL as an empty cell,
                        ' e.g. "O'Brien|O'Brien".
                        rows.Add(String.Join("|", Enumerable.Range(0, r.FieldCount).Select(Function(i) If(r.IsDBNull(i), "", CStr(r(i))))))
                    End While
                Loop While r.NextResult()
            End Using
        End Using
        Return rows
    End Function

    Public Function Protocol() As String
        ' Reads the whole protocol file, so anything still buffered in theProtFile must be flushed
        ' first.
        Return File.ReadAllText(Path.Combine(Home, "log", "protokoll.txt"))
    End Function

End Module
