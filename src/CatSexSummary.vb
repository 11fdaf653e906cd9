Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' This is a typed wrapper over the embedded CatSexSummary.rpt.
''' </summary>
Public Class CatSexSummary
    Inherits ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "CatSexSummary.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "PetLicensing.CatSexSummary.rpt"
        End Get
        Set
            'do nothing
        End Set
    End Property

End Class
