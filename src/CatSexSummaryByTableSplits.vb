Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' This is a typed wrapper over the embedded CatSexSummaryByTableSplits.rpt.
''' </summary>
Public Class CatSexSummaryByTableSplits
    Inherits ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "CatSexSummaryByTableSplits.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "PetLicensing.CatSexSummaryByTableSplits.rpt"
        End Get
        Set
            'do nothing
        End Set
    End Property

End Class
