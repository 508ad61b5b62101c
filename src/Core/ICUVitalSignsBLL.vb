Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>The ICU vital signs' business layer: this page only creates it.</summary>
    Public Class ICUVitalSignsBLL
    End Class
End Namespace
