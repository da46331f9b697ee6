' Stands in for WMI's System.Management, which Mono does not implement. Only what the program
' calls is here: a ManagementObject for Win32_LogicalDisk whose VolumeSerialNumber is read from
' the volume that holds the root filesystem "/", the Linux counterpart of the system drive.

Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace System.Management

    Public Class ManagementObject

        Private serial As String
        Private fetched As Boolean

        ''' <summary>
        ''' The path is not parsed: the program only asks for the system drive.
        ''' </summary>
        Public Sub New(ByVal path As String)
        End Sub

        ''' <summary>
        ''' Reads the root volume's identity.
        ''' </summary>
        Public Sub [Get]()
            serial = RootVolumeSerial()
            fetched = True
        End Sub

        ''' <summary>
        ''' VolumeSerialNumber as 8 upper-case hex digits, like Windows; any other name is Nothing.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                If Not String.Equals(propertyName, "VolumeSerialNumber", StringComparison.OrdinalIgnoreCase) Then Return Nothing
                If Not fetched Then [Get]()
                Return serial
            End Get
        End Property

        <DllImport("libc", SetLastError:=True)>
        Private Shared Function readlink(ByVal path As String, ByVal buf As Byte(), ByVal size As IntPtr) As IntPtr
        End Function

        ''' <summary>
        ''' The filesystem UUID of the root device from /dev/disk/by-uuid; where there is none, the
        ''' root mount's device number (major:minor) from /proc/self/mountinfo. Nothing if neither
        ''' can be read.
        ''' </summary>
        Private Shared Function RootVolumeSerial() As String
            ' A mountinfo line: id parent major:minor root mountpoint options ... - fstype source ...
            Dim devNumber As String = Nothing, source As String = Nothing
            For Each line As String In File.ReadAllLines("/proc/self/mountinfo")
                Dim f As String() = line.Split(" "c)
                If f.Length > 4 AndAlso f(4) = "/" Then
                    devNumber = f(2)
                    Dim dash As Integer = Array.IndexOf(f, "-")
                    If dash > 0 AndAlso dash + 2 < f.Length Then source = f(dash + 2)
                End If
            Next
            If devNumber Is Nothing Then Return Nothing

            ' The kernel's name for the device (/dev/root in mountinfo can hide it), and the source's.
            Dim names As New List(Of String)
            Dim uevent As String = "/sys/dev/block/" & devNumber & "/uevent"
            If File.Exists(uevent) Then
                For Each line As String In File.ReadAllLines(uevent)
                    If line.StartsWith("DEVNAME=") Then names.Add(Path.GetFileName(line.Substring(8)))
                Next
            End If
            If source IsNot Nothing AndAlso source.StartsWith("/dev/") Then names.Add(Path.GetFileName(source))

            If Directory.Exists("/dev/disk/by-uuid") Then
                For Each link As String In Directory.GetFiles("/dev/disk/by-uuid")
                    Dim buf(4095) As Byte
                    Dim n As Integer = readlink(link, buf, New IntPtr(buf.Length)).ToInt32()
                    If n > 0 AndAlso names.Contains(Path.GetFileName(Encoding.UTF8.GetString(buf, 0, n))) Then
                        ' FAT names are the Windows serial itself (ABCD-1234), NTFS ones hold it in
                        ' their last 8 hex digits; a UUID gives its first 8.
                        Dim hex As New StringBuilder
                        For Each c As Char In Path.GetFileName(link)
                            If Uri.IsHexDigit(c) Then hex.Append(Char.ToUpperInvariant(c))
                        Next
                        If hex.Length = 16 Then Return hex.ToString(8, 8)
                        If hex.Length >= 8 Then Return hex.ToString(0, 8)
                    End If
                Next
            End If

            Dim mm As String() = devNumber.Split(":"c)
            Return (CUInt(mm(0)) << 16 Or (CUInt(mm(1)) And &HFFFFUI)).ToString("X8")
        End Function

    End Class

End Namespace
