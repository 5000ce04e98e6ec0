' Stand-in for the licence holder of the library Softgroup.NetSubclass, which can't be had:
' it only holds what the program sets, as the program checks nothing.
Namespace Softgroup.NetSubclass
    Public Class License
        Public Shared Property LicenseName As String
        Public Shared Property LicenseUser As String
        Public Shared Property LicenseKey As String
    End Class
End Namespace
