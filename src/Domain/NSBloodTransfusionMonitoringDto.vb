Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>One observation of a blood transfusion; the first of a record's seven also carries its header.</summary>
    Public Class NSBloodTransfusionMonitoringDto
        ''' <summary>
        ''' The serial as text; the save reads it only for edit and delete, where it parses it as a
        ''' decimal.
        ''' </summary>
        Public Property SLNO As String
        Public Property PTNO As String
        Public Property IPNO As String
        Public Property DOCODE As String
        Public Property BAGNO As String
        Public Property BloodGroup As String
        Public Property BGCODE As String
        Public Property BAGBGCODE As String
        ''' <summary>
        ''' Left unset, these dates keep Date.MinValue, which the save stores as null.
        ''' </summary>
        Public Property BAGDATEOFCOLLECTION As Date
        Public Property BAGDATEOFEXPIRY As Date
        Public Property CONTRANTAKEN As String
        Public Property BLDCOMPONENT As String
        Public Property FOLLOWINSTRUCT As String
        Public Property CHILLS As String
        Public Property FEVER As String
        Public Property URTICARIA As String
        Public Property HYPOTENSION As String
        Public Property SHOCK As String
        Public Property HEMOGLOBINURIA As String
        Public Property PAINATTRANSFUSION As String
        Public Property DYSPNOEA As String
        Public Property OLIGURIAANURIA As String
        ''' <summary>
        ''' TIME through RESP are read from every item of the list, one observation each, while the
        ''' other properties are read from the first item only. TIME must be dd/MM/yyyy HH:mm.
        ''' </summary>
        Public Property TIME As String
        Public Property PULSE As String
        Public Property BP As String
        Public Property TEMP As String
        Public Property RESP As String
    End Class
End Namespace
