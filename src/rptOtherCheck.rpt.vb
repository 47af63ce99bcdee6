''' <summary>
''' Report class fixed to "rptOtherCheck.rpt"; the ResourceName setter discards any value given.
''' </summary>
Public Class rptOtherCheck
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptOtherCheck.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Sub New()
    End Sub
End Class
