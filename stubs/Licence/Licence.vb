' Stand-in for the licence service that checks a serial number. The first commit holds no code for
' that check, and no key is made here: every serial number is refused.
Imports System.Runtime.InteropServices

Namespace Global.SeltaRiaLicence

    <ProgId("SeltaRia.Licence")>
    Public Class Licence
        ''' <summary>The edition that Serial grants: always 0, refused.</summary>
        Public Function Check(ByVal Serial As String) As Short
            Return 0
        End Function
    End Class
End Namespace
