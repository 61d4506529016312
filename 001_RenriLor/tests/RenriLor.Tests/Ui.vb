' Test helper: message boxes and dialogs are modal, so a WinForms timer on the test's thread
' records and closes each message box (first button: OK or Yes) and runs the action registered
' for a dialog once it is shown. Also points mod_General at the test database.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly handlers As New Dictionary(Of Type, Action(Of Form))
    Private WithEvents tmr As Timer

    Public Sub Start()
        Messages.Clear()
        handlers.Clear()
        If tmr IsNot Nothing Then tmr.Dispose()
        tmr = New Timer With {.Interval = 50}
        tmr.Start()
    End Sub

    ''' <summary>Runs action once on the first visible form of type T.</summary>
    Public Sub OnShown(Of T As Form)(ByVal action As Action(Of T))
        handlers(GetType(T)) = Sub(f) action(CType(f, T))
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.Controls.OfType(Of Button).First().PerformClick()
            ElseIf handlers.ContainsKey(f.GetType()) Then
                Dim action As Action(Of Form) = handlers(f.GetType())
                handlers.Remove(f.GetType())
                ' Run after this tick, so that message boxes the action opens are closed too.
                f.BeginInvoke(New Action(Sub() action(f)))
            End If
        Next
    End Sub

    ''' <summary>Lets queued window messages (Load, Shown, timers) run for a while.</summary>
    Public Sub Pump(Optional ByVal ms As Integer = 300)
        Dim t As Date = Now.AddMilliseconds(ms)
        Do While Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Function Setting(ByVal name As String, ByVal fallback As String) As String
        Dim v As String = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrEmpty(v), fallback, v)
    End Function

    ''' <summary>Connects mod_General to the test database through the SQL Server stand-in.</summary>
    Public Sub Connect()
        gv_strServer = Setting("CSMS_SERVER", "localhost")
        gv_strDatabase = Setting("CSMS_DATABASE", "CSMS")
        gv_strSQLUserID = Setting("CSMS_USER", "crm")
        gv_strSQLPassword = Setting("CSMS_PASSWORD", "Crm#2016")
        Assert.True(SQL_TestConnection(), "no connection to " & gv_strServer)
    End Sub
End Module
