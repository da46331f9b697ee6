' Stand-in for the vendor's licence service FB3007 (/FB3007.asmx, namespace
' http://www.belvirio.com/belvirio/jigarosoftware/FIB/). GetSites and UpgradeUser always refuse:
' whatever they are sent, they answer an FB3007Users that echoes the caller's PID and HDSN with
' DaysLeft "0" and a message that no usage days are granted. Nothing here grants days.
Imports System.Xml

Public Module Licence

    Public Const FibNs As String = "http://www.belvirio.com/belvirio/jigarosoftware/FIB/"
    Public Const Refusal As String = "No usage days are available for this product ID."

    Public Function Answer(operation As XmlElement) As String
        If operation.NamespaceURI <> FibNs OrElse
           (operation.LocalName <> "GetSites" AndAlso operation.LocalName <> "UpgradeUser") Then
            Throw New SoapFaultException("soap:Client", "Unknown operation " & operation.LocalName & " in namespace " & operation.NamespaceURI & ".")
        End If
        Dim pid = Text(operation, "PID", FibNs)
        Dim hdsn = Text(operation, "HDSN", FibNs)
        Return Envelope(operation.LocalName, FibNs,
                        Sub(w)
                            w.WriteElementString("HDSN", FibNs, hdsn)
                            w.WriteElementString("PID", FibNs, pid)
                            w.WriteElementString("DaysLeft", FibNs, "0")
                            w.WriteElementString("Msg", FibNs, Refusal)
                        End Sub)
    End Function
End Module
