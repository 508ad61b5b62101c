Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>The nursing stations' business layer: this page only creates it.</summary>
    Public Class NurseStationBLL
    End Class
End Namespace
