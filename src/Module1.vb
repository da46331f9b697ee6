' Holds application-wide shared state (the current ticker, site list, settings, message layout,
' email details and product status) plus helpers the rest of the program calls directly. Failures
' caught in Num and CallProcess go to ReportError, which shows a modal DialogError and writes to
' standard error if that dialog itself fails. Num formats numeric strings with
' Setting.DecimalPlaces. CallProcess runs an external program and waits for it to exit.
' CheckUsageLeft opens a transmission form in refresh mode.
Imports System.Data.SqlClient
Imports Fibonacci.com.belvirio.www
Imports System.Data.SqlServerCe
Imports System.Management
Module Module1
    Public curTicker As New Ticker
    Public Sites As New Collection
    Public InstallationFile As String = "C:\Program Files\FBSetupFiles"
    Public Setting As SysSettings
    Public aMessage As MessageType
    Public FeedbackEmail As com.belvirio.Email.EmailInfo
    Public ErrorEmail As com.belvirio.Email.EmailInfo
    Public Enum TransmissionType
        UserLogin
        Email
        UpgradeRegistration
        ErrorReport
        TickerDownload
        FeedbackQuestions
        UsageRenewal
        Refresh
    End Enum
    Public ProdStatus As New SystemStatus
    Sub ReportError(ByVal ModuleName As String, ByVal anError As Exception)
        Try

            Dim moderr As New DialogError
            moderr.anError = anError
            moderr.ModuleName = ModuleName + " "
            ' ShowDialog is modal, so the caller's code resumes only after the user closes the
            ' error dialog.
            moderr.ShowDialog()
        Catch ex As Exception
            ' The dialog itself failed and would fail again: the failure goes to standard error.
            Console.Error.WriteLine("Module1 ReportError  line: " + CStr(Erl()) + " " + ModuleName + " " + TypeName(ex))
        End Try
    End Sub
    Function Num(ByVal Value As String) As String
        Try
            ' CDbl throws on text that is not a number, which lands in the Catch and also yields
            ' "0"; zero and negatives return "0" without formatting.
            If CDbl(Value) <= 0.0 Then
                Return "0"
            End If
            ' FormatNumber rounds to the configured places and uses the current culture's
            ' grouping, so "1234.567" with DecimalPlaces 2 becomes "1,234.57" under comma
            ' grouping.
            Num = FormatNumber(Value, Setting.DecimalPlaces)
        Catch ex As Exception
            ReportError("Module1 Num line: " + CStr(Erl()) + " ", ex)
            Return "0"
        End Try
    End Function
    Public dateFormat As String
    Public Structure SysSettings
        Dim DecimalPlaces As Integer
        Dim MouseCopy As Boolean
        Dim AdTimerInterval As Integer
    End Structure
    Public Structure ExpirationReason
        Dim ReasonCode As RCode
        Dim CodeValue As String
        Dim DBValue As String
    End Structure
    Public Structure MessageType
        Dim SFBConnect As Integer
        Dim SFBBegin As Integer
        Dim SFBHigh As Integer
        Dim SFBLow As Integer
        Dim SFBEnd As Integer
        Dim SFBDisconnect As Integer
        Dim SFBMsg As Integer
        Dim MktHigh As Integer
        Dim MktLow As Integer
    End Structure
    Public Structure aSite
        Dim SiteURL As String
        Dim Msgs As Collection
    End Structure
    Public Enum RCode
        Manufacturer
        HDSN
        OSVersion
        WindowsCreation
        SavedStatus
        PID
        NotaDate
        EXCreation
        BeforeDate
        AfterDate
        KnoWork
        CodeInvalid
    End Enum
    Sub CallProcess(ByVal path As String)
        Dim myProcess As New Process
        Try
            myProcess.StartInfo.FileName = path
            myProcess.Start()
            ' WaitForExit blocks the calling thread until the launched program ends, so a UI
            ' caller freezes in the meantime.
            myProcess.WaitForExit()
            myProcess.Close()
        Catch ex As Exception
            ReportError("Module1 CallProcess line: " + CStr(Erl()) + " ", ex)

        End Try
    End Sub
    Sub CheckUsageLeft()
        Dim aTransmission As New TransmissionForm
        ' The mode is set before Show, so it is already in place when the form first displays and
        ' before RefreshUsage runs.
        aTransmission.Transmission = Fibonacci.TransmissionType.Refresh
        aTransmission.Show()
        aTransmission.RefreshUsage()
    End Sub


End Module
