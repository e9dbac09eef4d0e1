Imports System.Reflection

'Runs every Public Sub named Test_* of every module in this assembly and ends with "N passed, N failed".
Module TestRunner

    Public Sub Check(ByVal bCondition As Boolean, ByVal sWhat As String)
        If Not bCondition Then Throw New Exception("check failed: " & sWhat)
    End Sub

    'Calls a method of a form (public or not) by reflection: one without parameters as it is, an event handler
    'with oArgs or, if none are given, as its control would (sender Nothing, EventArgs.Empty).
    Public Sub Run(ByVal f As Object, ByVal sName As String, ByVal ParamArray oArgs() As Object)
        Dim m As MethodInfo = f.GetType().GetMethod(sName, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public)
        If m.GetParameters().Length = 0 Then
            m.Invoke(f, Nothing)
        ElseIf oArgs.Length > 0 Then
            m.Invoke(f, oArgs)
        Else
            m.Invoke(f, New Object() {Nothing, EventArgs.Empty})
        End If
    End Sub

    'Sets every column width of the given grids (the ini gives them in the program) to iWidth.
    Public Sub Grid_ColWidths(ByVal iWidth As Integer, ByVal ParamArray aWidths()() As Integer)
        For Each a As Integer() In aWidths
            For i As Integer = 0 To a.Length - 1
                a(i) = iWidth
            Next
        Next
    End Sub

    'Answers an open message box with its first button (OK); True when there was one.
    Public Function MsgBox_OK() As Boolean
        For Each f As Form In Application.OpenForms
            If f.GetType().Name.Contains("MessageBox") Then
                For Each c As Control In f.Controls
                    If TypeOf c Is Button Then
                        CType(c, Button).PerformClick()
                        Return True
                    End If
                Next
            End If
        Next
        Return False
    End Function

    'A fresh user folder for a test: the program's data folders point into it.
    Public Function Fresh_Folders(ByVal sName As String) As String
        Dim sRoot As String = IO.Path.Combine(IO.Path.GetTempPath(), "sysalio_tests", sName)
        If IO.Directory.Exists(sRoot) Then IO.Directory.Delete(sRoot, True)
        IO.Directory.CreateDirectory(sRoot)
        mdl_basic_io.sAppDataFolder = IO.Path.Combine(sRoot, "appdata")
        mdl_basic_io.sUserDataFolder = IO.Path.Combine(sRoot, "userdata")
        IO.Directory.CreateDirectory(mdl_basic_io.sAppDataFolder)
        IO.Directory.CreateDirectory(mdl_basic_io.sUserDataFolder)
        Return sRoot
    End Function

    <STAThread()>
    Function Main(ByVal args() As String) As Integer
        Dim iPassed, iFailed As Integer
        For Each t As Type In Assembly.GetExecutingAssembly().GetTypes()
            For Each m As MethodInfo In t.GetMethods(BindingFlags.Public Or BindingFlags.Static)
                If Not m.Name.StartsWith("Test_") Then Continue For
                If args.Length > 0 AndAlso Not m.Name.Contains(args(0)) Then Continue For
                Try
                    m.Invoke(Nothing, Nothing)
                    iPassed += 1
                    Console.WriteLine("PASS " & t.Name & "." & m.Name)
                Catch ex As TargetInvocationException
                    iFailed += 1
                    Console.WriteLine("FAIL " & t.Name & "." & m.Name & ": " & ex.InnerException.ToString())
                End Try
            Next
        Next
        Console.WriteLine(iPassed & " passed, " & iFailed & " failed")
        If iFailed > 0 Then Return 1
        Return 0
    End Function
End Module
