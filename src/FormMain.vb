' Holds the main form's shared state (calculation values, label references, flags, a print
' document, three NPlot line plots, a timer interval and a rich text box), plus two user32
' declarations and the form's construction and disposal.
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Security.Permissions
Imports System.Management
Imports NPlot
Imports NPlot.Windows
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    'Required by the Windows Form Designer

    'Variables used by Methods in FormMain

    Private UpLeg, StartPrice, EndPrice, Retracement, Projection As Double 'used for calculations
    Private PrevRetLabel, PrevProjLabel As System.Windows.Forms.Label
    Private Connected As Boolean
    Private SFBWinh As String

    Private pimage As System.Drawing.Image

    Private WithEvents PD As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Field initializers run before the constructor body, so these plots exist before
    ''' InitializeComponent is called.
    ''' </summary>
    Dim ln1 As New LinePlot, ln2 As New LinePlot, ln3 As New LinePlot

    Dim TimerSeq As TimeSpan = TimeSpan.Parse("00:10:00") 'make it 60 minutes for wall street live 10 for testing
    Private DisplayingSites As Boolean

    Private curSiteNumber As Integer
    Private PrevTab As Integer = 0

    Friend Myrtb As New RichTextBox

    ''' <summary>
    ''' CharSet.Auto marshals the String lParam, and SetLastError lets Marshal.GetLastWin32Error
    ''' read the failure code.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As String) As IntPtr
    End Function

    ''' <summary>
    ''' Returns a message number shared by every caller that registers the same string, or zero on
    ''' failure.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="RegisterWindowMessage", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function RegisterWindowMessage(ByVal lpString As String) As Integer
    End Function

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not from finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
