''' <summary>
''' What the program knows of its installation and licence: the product ID, the disk serial
''' number, the usage days left and, once expired, why.
''' </summary>
Friend Class SystemStatus
    Public Structure Status
        Dim PID As String
        Dim HDSN As String
        Dim DaysLeft As Integer
        Dim ExpReason As ExpirationReason
    End Structure
    Public StatusInfo As Status

    ''' <summary>
    ''' Encodes Value for a web address: Base64 of its UTF-8 bytes with "-" and "_" for "+" and
    ''' "/" and no padding, so the receiver can decode it again.
    ''' </summary>
    Function Encypher(ByVal Value As String) As String
        Try
            Return Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(Value)).Replace("+", "-").Replace("/", "_").TrimEnd("="c)
        Catch ex As Exception
            ReportError("SystemStatus Encypher line: " & Erl() & " ", ex)
            Return ""
        End Try
    End Function
End Class
