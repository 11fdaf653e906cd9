Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' This is a typed wrapper over the embedded Comments.rpt.
''' </summary>
Public Class Comments
    Inherits ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "Comments.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "PetLicensing.Comments.rpt"
        End Get
        Set
            'do nothing
        End Set
    End Property

End Class
