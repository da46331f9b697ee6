Imports System.IO
Imports System.Xml

''' <summary>
''' Starts the program as My.Application does: FormMain's default instance shown, on a database
''' of its own made from Fib.sql, with the settings of Fibonacci.exe.config. Modal windows that a
''' step opens are handed to a reply, which closes them; what they showed is kept in Seen.
''' </summary>
Public Module Harness
    Public ReadOnly Folder As String = Path.GetDirectoryName(GetType(Harness).Assembly.Location)
    Public Seen As New List(Of String)
    Private Services As Process

    ''' <summary>
    ''' A fresh Fib.sdf in a folder of its own, where |DataDirectory| points.
    ''' </summary>
    Public Function NewDatabase() As String
        Dim DataFolder As String = Path.Combine(Path.GetTempPath, "fib-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(DataFolder)
        Dim Sqlite As Process = Process.Start(New ProcessStartInfo("sqlite3", """" & Path.Combine(DataFolder, "Fib.sdf") & """ "".read '" & Path.Combine(Folder, "Fib.sql") & "'""") With {.UseShellExecute = False})
        Sqlite.WaitForExit()
        AppDomain.CurrentDomain.SetData("DataDirectory", DataFolder)
        Return Path.Combine(DataFolder, "Fib.sdf")
    End Function

    ''' <summary>
    ''' FormMain shown on the current database; its Load has run when this returns.
    ''' </summary>
    Public Function Start() As Fibonacci.FormMain
        For Each Setting As XmlElement In LoadConfig.SelectNodes("//Fibonacci.My.MySettings/setting")
            Fibonacci.My.MySettings.Default(Setting.GetAttribute("name")) = Setting.InnerText
        Next
        Dim Main As Fibonacci.FormMain = Fibonacci.My.MyProject.Forms.FormMain
        Main.Show()
        Pump()
        Return Main
    End Function

    Private Function LoadConfig() As XmlDocument
        LoadConfig = New XmlDocument
        LoadConfig.Load(Path.Combine(Folder, "Fibonacci.exe.config"))
    End Function

    ''' <summary>
    ''' Closes FormMain as the user does, so FormClosed runs, and starts it again.
    ''' </summary>
    Public Function Restart(ByVal Main As Fibonacci.FormMain) As Fibonacci.FormMain
        Main.Close()
        Pump()
        Return Start()
    End Function

    Public Sub Pump(Optional ByVal Milliseconds As Integer = 100)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < Until
    End Sub

    ''' <summary>
    ''' Pumps messages until Condition holds, at most Seconds long.
    ''' </summary>
    Public Function WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 20) As Boolean
        Dim Until As Date = Now.AddSeconds(Seconds)
        Do Until Condition()
            If Now > Until Then Return False
            Pump(50)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Runs Action while a timer hands each new modal window to Reply; by default it is closed.
    ''' </summary>
    Public Sub Answering(ByVal Action As Action, Optional ByVal Reply As Action(Of Form) = Nothing)
        Dim Handled As New List(Of Form)
        Dim Watch As New Timer With {.Interval = 100}
        AddHandler Watch.Tick, Sub()
                                   For Each aForm As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If aForm.Modal And Not Handled.Contains(aForm) And aForm.Visible Then
                                           Handled.Add(aForm)
                                           Seen.Add(TextOf(aForm))
                                           If IsNothing(Reply) Then aForm.Close() Else Reply(aForm)
                                       End If
                                   Next
                               End Sub
        Watch.Start()
        Try
            Action()
            Pump(300)
        Finally
            Watch.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' A window's title and the texts of all its controls, one string.
    ''' </summary>
    Public Function TextOf(ByVal aControl As Control) As String
        TextOf = aControl.Text
        ' Mono's MessageBox draws its message itself; it is kept in a field.
        Dim Message As Reflection.FieldInfo = aControl.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If Not IsNothing(Message) Then TextOf &= " | " & Message.GetValue(aControl)
        For Each Child As Control In aControl.Controls
            TextOf &= " | " & TextOf(Child)
        Next
    End Function

    Public Function Find(Of T As Control)(ByVal Parent As Control) As T
        For Each Child As Control In Parent.Controls
            If TypeOf Child Is T Then Return Child
            Find = Find(Of T)(Child)
            If Not IsNothing(Find) Then Exit Function
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Clicks the button with the given text in a window.
    ''' </summary>
    Public Sub ClickButton(ByVal aForm As Control, ByVal Caption As String)
        For Each Child As Control In aForm.Controls
            If TypeOf Child Is Button AndAlso Child.Text.Replace("&", "") = Caption Then
                CType(Child, Button).PerformClick()
                Exit Sub
            End If
            ClickButton(Child, Caption)
        Next
    End Sub

    ''' <summary>
    ''' Presses a mouse button on a control, so that its own MouseDown handlers run.
    ''' </summary>
    Public Sub MouseDown(ByVal aControl As Control, Optional ByVal Button As MouseButtons = MouseButtons.Left)
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(aControl, {New MouseEventArgs(Button, 1, 2, 2, 0)})
    End Sub

    Public Function MailFolder() As String
        Return Path.GetFullPath(Path.Combine(Folder, "..", "..", "..", "stubs", "Services", "bin", "Debug", "mail"))
    End Function

    ''' <summary>
    ''' The stand-in for the vendor's services, started once and left running.
    ''' </summary>
    Public Sub StartServices()
        If Not IsNothing(Services) AndAlso Not Services.HasExited Then Exit Sub
        Services = Process.Start(New ProcessStartInfo("mono", """" & Path.GetFullPath(Path.Combine(MailFolder, "..", "Services.exe")) & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Services.StandardOutput.ReadLine()
        ' It holds the runner's standard error: left running, it would keep a pipe like CI's tee open.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() StopServices()
    End Sub

    Public Sub StopServices()
        If IsNothing(Services) OrElse Services.HasExited Then Exit Sub
        Services.Kill()
        Services.WaitForExit()
    End Sub
End Module
