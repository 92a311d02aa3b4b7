Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Sets the program's state up as its start does for a module: the application and version that
''' the host gives, the English strings from the shipped language file, the default print options,
''' and a temp folder of its own.
''' </summary>
Friend Module TestEnv
    Function Start(ByVal strModule As String) As String
        m_application = 1
        m_strVersion = "100"
        m_nLangID = 9
        m_strExecModule = strModule
        m_strPathHELP = Nothing
        m_FileUserPrm = New USER_PRM_G()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "wellavia-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        m_strPathTMP = dir & Path.DirectorySeparatorChar
        m_strPathDAT = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "09") & Path.DirectorySeparatorChar
        m_nTotal = ReadFile(m_strPathDAT & "WellaViaLocInit.rcf")
        SetLocalize_PrnExe()
        Private_("InitialPrintOption")
        m_PreviewInstance = New PrintPreview()
        Return dir
    End Function

    ''' <summary>Calls one of MainModule's private procedures, as Main does.</summary>
    Function Private_(ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim m As MethodInfo = GetType(PrintSetting).Assembly.GetType("WellaVia.MainModule").GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Static)
        Return m.Invoke(Nothing, args)
    End Function

    Function DataPath(ByVal name As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name)
    End Function

    ''' <summary>Puts a data file into the temp folder as the host does.</summary>
    Sub CopyData(ByVal name As String, ByVal asName As String)
        File.Copy(DataPath(name), m_strPathTMP & asName, True)
        For Each png As String In Directory.GetFiles(Path.GetDirectoryName(DataPath(name)), "*.png")
            File.Copy(png, m_strPathTMP & Path.GetFileName(png), True)
        Next
    End Sub

    ''' <summary>Reads a data file into m_strBuff and m_nTotal as the program does.</summary>
    Sub Load(ByVal name As String)
        m_nTotal = ReadFile(DataPath(name))
    End Sub

    ''' <summary>Reads lines given here into m_strBuff and m_nTotal.</summary>
    Sub LoadLines(ByVal ParamArray lines() As String)
        Dim file As String = Path.GetTempFileName()
        System.IO.File.WriteAllLines(file, lines)
        m_nTotal = ReadFile(file)
    End Sub

    ''' <summary>The text of a cell of the grid's stand-in.</summary>
    Function GridCell(ByVal grid As Control, ByVal row As Integer, ByVal col As Integer) As String
        Dim cells As Object = grid.Controls(0)
        Dim t As System.Type = cells.GetType()
        t.GetProperty("Row").SetValue(cells, row)
        t.GetProperty("Col").SetValue(cells, col)
        Return t.GetProperty("Text", BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).GetValue(cells)
    End Function
End Module
