Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A temporary App_Path with the master files, and a timer that answers the program's message boxes
''' (recording their text) and drives its modal dialogs, so that a test never hangs on one.
''' </summary>
Public Class Support
    Implements IDisposable

    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "miroren-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The button that answers the next message boxes.</summary>
    Public Reply As String = "OK"
    Private ReadOnly Pending As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private WithEvents Driver As New Timer With {.Interval = 30, .Enabled = True}
    Private Stuck_Since As Date = Date.MaxValue

    Public Shared ReadOnly Build As String = AppDomain.CurrentDomain.BaseDirectory

    Public Sub New()
        Directory.CreateDirectory(Dir)
        For Each F As String In Directory.GetFiles(Build)
            If F.EndsWith(".M03") Or F.EndsWith(".RPT") Then File.Copy(F, Path.Combine(Dir, Path.GetFileName(F)))
        Next
        App_Path = Dir
        ' The tenant conversions buffer rows in module arrays counted by A_Cnt, once per process.
        GetType(miroren_Verify).GetField("A_Cnt", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, 0.0)
        P_Ver1 = CStr(Year(Now) - 1)
        P_Ver2 = CStr(Year(Now))
    End Sub

    ''' <summary>Puts a file of stubs/ (an older version's data) into the App_Path.</summary>
    Public Sub Legacy(ByVal Name As String)
        File.Copy(Path.Combine(Build, "stubs", Name), Path.Combine(Dir, Name))
    End Sub

    ''' <summary>The start as Sub Main runs it, up to showing the main window.</summary>
    Public Sub Start(Optional ByVal Settings As String = "LAN-1,1,1,1,1,1,1,1,1")
        If Settings IsNot Nothing Then File.WriteAllText(Path.Combine(Dir, "FHASYS.DLL"), Settings & vbLf)
        If Not File.Exists(Path.Combine(Dir, "PROJINFO.MDB")) Then Legacy("PROJINFO.MDB")
        Chk_Sys_File()
        Clr_Proj_Var()
        Clr_Tnt_Var()
        Fill_Tnt_Info()
    End Sub

    Public Shared ReadOnly Property Lease As miroren_lease
        Get
            Return Global.MIROREN.My.MyProject.Forms.miroren_lease
        End Get
    End Property

    ''' <summary>Runs Handler on the next modal dialog of type T, once.</summary>
    Public Sub On_Dialog(Of T As Form)(ByVal Handler As Action(Of T))
        Pending.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(F) TypeOf F Is T, Sub(F) Handler(CType(F, T))))
    End Sub

    ''' <summary>Clicks OK on the next dialog of the given form type name (a common dialog's form).</summary>
    Public Sub OK_On(ByVal Type_Name As String)
        Pending.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(F) F.GetType().Name = Type_Name, Sub(F) Find_Button(F, "OK").PerformClick()))
    End Sub

    Private Shared Function Find_Button(ByVal Parent As Control, ByVal Text As String) As Button
        For Each C As Control In Parent.Controls
            If TypeOf C Is Button AndAlso C.Text.Replace("&", "") = Text Then Return CType(C, Button)
            Dim Inner As Button = Find_Button(C, Text)
            If Inner IsNot Nothing Then Return Inner
        Next
        Return Nothing
    End Function

    ''' <summary>Raises Validating on every box, as leaving each of them does.</summary>
    Public Shared Sub Validate(ByVal F As Form)
        F.ValidateChildren()
    End Sub

    ''' <summary>
    ''' Rows of a table, read straight from a database file of the App_Path; the Jet stand-in (late
    ''' bound: its types share their names with System.Data's) first turns a template copy that
    ''' still holds SQL text into a database.
    ''' </summary>
    Public Function Rows(ByVal File_Name As String, ByVal Sql As String) As DataRowCollection
        Dim Jet As Object = Activator.CreateInstance(GetType(miroren_Verify).Assembly.GetType("System.Data.OleDb.OleDbConnection"), "Data Source=" & Path.Combine(Dir, File_Name))
        Jet.Open()
        Jet.Close()
        Dim T As New DataTable
        Using Con As New SqliteConnection("Data Source=" & Path.Combine(Dir, File_Name))
            Con.Open()
            T.Load(New SqliteCommand(Sql, Con).ExecuteReader())
        End Using
        Return T.Rows
    End Function

    ''' <summary>Raises Enter on one box, as going back into it does.</summary>
    Public Shared Sub Enter(ByVal Box As Control)
        GetType(Control).GetMethod("OnEnter", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Raises Validating on one box, as leaving it does.</summary>
    Public Shared Sub Leave(ByVal Box As Control)
        GetType(Control).GetMethod("OnValidating", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box, New Object() {New ComponentModel.CancelEventArgs()})
    End Sub

    Private Sub Driver_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Driver.Tick
        For Each F As Form In Application.OpenForms.Cast(Of Form)().Where(Function(O) O.Visible).ToArray()
            If F.GetType().Name = "MessageBoxForm" Then
                Dim Fields As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
                Messages.Add(CStr(F.GetType().GetField("msgbox_text", Fields).GetValue(F)).Trim())
                Dim Buttons As Button() = CType(F.GetType().GetField("buttons", Fields).GetValue(F), Button())
                Buttons.First(Function(B) B IsNot Nothing AndAlso B.Text.Replace("&", "") = Reply).PerformClick()
                Exit Sub
            End If
            If Not F.Modal Then Continue For
            Dim Match = Pending.FirstOrDefault(Function(P) P.Key(F))
            If Match.Value IsNot Nothing Then
                Pending.Remove(Match)
                Stuck_Since = Date.MaxValue
                Match.Value.Invoke(F)
                Exit Sub
            End If
            ' A dialog that no test asked for is closed after a few seconds rather than hanging.
            If Stuck_Since = Date.MaxValue Then Stuck_Since = Now
            If (Now - Stuck_Since).TotalSeconds > 5 Then
                Messages.Add("unexpected dialog " & F.Text)
                Stuck_Since = Date.MaxValue
                F.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Driver.Dispose()
        For Each F As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            F.Dispose()
        Next
        Try
            Directory.Delete(Dir, True)
        Catch
        End Try
    End Sub
End Class
