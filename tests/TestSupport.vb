Imports System.Reflection
Imports System.Diagnostics

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets the server stand-in on a free loopback port with a fresh database, the
''' program's settings at their defaults, the seed's user read as the start reads it, and a
''' printer file of its own.
''' </summary>
Public MustInherit Class ServerTest
    Implements IDisposable

    Private ReadOnly m_Server As Process
    Private ReadOnly m_DbFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "synovo-test-" & Guid.NewGuid().ToString("N") & ".db")
    Protected ReadOnly Boxes As New ModalWatcher

    Protected Sub New()
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim nPort As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Dim info As New ProcessStartInfo("dotnet", """" & ServerDll() & """ " & nPort & " """ & m_DbFile & """")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        m_Server = Process.Start(info)
        Dim sLine As String = m_Server.StandardOutput.ReadLine()
        If sLine Is Nothing OrElse Not sLine.Contains("listening") Then Throw New InvalidOperationException("server stand-in did not start: " & sLine)

        modMain.g_Settings.Clear()
        modMain.g_Settings("ServerPort") = nPort
        modMain.g_Settings("LogginID") = "PDA01"
        modMain.g_Settings("Usercode") = "U001"
        modMain.LoadSettings()
        modMain.g_nTimerTime = 50
        modMain.g_bNumView = True
        Assert.True(modMain.LoadUser())
        Bluebird.BIP.Printer.Printer.OutputFile = m_DbFile & ".prn"
    End Sub

    Private Shared Function ServerDll() As String
        Dim sDir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.Directory.Exists(IO.Path.Combine(sDir, "stubs"))
            sDir = IO.Path.GetDirectoryName(sDir.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        Return IO.Path.Combine(sDir, "stubs", "server", "bin", "Debug", "net10.0", "SynovoServer.dll")
    End Function

    ''' <summary>Rows of a query against the server, each row's fields joined by TAB.</summary>
    Protected Function Rows(ByVal sSQL As String) As String()
        Dim sResult As String = modTransServer.GetSQLResult("PDA01" & vbTab & "U001" & vbTab & "002" & vbTab & "1" & vbCr & sSQL)
        Assert.StartsWith("s", sResult)
        Return sResult.Substring(1).Split(New Char() {ChrW(13)}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>What the printer stand-in has printed so far.</summary>
    Protected Function Printed() As String
        Dim sFile As String = Bluebird.BIP.Printer.Printer.OutputFile
        Return If(IO.File.Exists(sFile), IO.File.ReadAllText(sFile), "")
    End Function

    ''' <summary>Raises a control's event as the user's action would, through its handlers.</summary>
    Protected Shared Sub Fire(ByVal ctl As Object, ByVal sEvent As String, Optional ByVal e As EventArgs = Nothing)
        Dim m As MethodInfo = ctl.GetType().GetMethod("On" & sEvent, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, New Type() {If(e Is Nothing, GetType(EventArgs), e.GetType())}, Nothing)
        m.Invoke(ctl, New Object() {If(e, EventArgs.Empty)})
    End Sub

    Protected Shared Sub Click(ByVal ctl As Object)
        Fire(ctl, "Click")
    End Sub

    ''' <summary>
    ''' A tap as Mono hands it to the control: the button's press through its window procedure, then
    ''' the messages that follow. The release is not sent: while a dialog that the press opened is
    ''' up, the dialog takes it.
    ''' </summary>
    Protected Shared Sub Tap(ByVal ctl As Control)
        Dim m As Message = Message.Create(ctl.Handle, &H201, New IntPtr(1), New IntPtr(5 Or (5 << 16)))
        ctl.GetType().GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, New Object() {m})
        Application.DoEvents()
    End Sub

    Protected Shared Sub PressEnter(ByVal ctl As Control)
        Fire(ctl, "KeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    Protected Shared Function Shown(Of T As Form)(ByVal frm As T) As T
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Boxes.Dispose()
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            f.Dispose()
        Next
        If Not m_Server.HasExited Then m_Server.Kill()
        m_Server.WaitForExit()
        IO.File.Delete(m_DbFile)
        IO.File.Delete(m_DbFile & ".prn")
    End Sub

End Class

''' <summary>
''' Answers the modal windows that a handler opens: a message box is read and closed with Reply
''' (its text kept in Messages); any other dialog is handed to OnDialog, or closed.
''' </summary>
Public Class ModalWatcher
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Reply As DialogResult = DialogResult.OK
    Public OnDialog As Action(Of Form)
    Private WithEvents m_Timer As New Timer With {.Interval = 30, .Enabled = True}

    Private Sub m_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_Timer.Tick
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If f.Modal AndAlso f.Visible Then
                Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                If field IsNot Nothing Then
                    Messages.Add(CStr(field.GetValue(f)))
                    f.DialogResult = Reply
                ElseIf OnDialog IsNot Nothing Then
                    OnDialog(f)
                    If f.Visible Then f.Close()
                Else
                    f.Close()
                End If
            End If
        Next
    End Sub

    Public ReadOnly Property Last As String
        Get
            Return If(Messages.Count = 0, "", Messages(Messages.Count - 1))
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Timer.Dispose()
    End Sub

End Class
