' Strongly typed Crystal Reports class for the embedded CatTagNumbersBySelectedTagNumbers.rpt. The
' resource-name overrides tell ReportClass which embedded .rpt to load. The typed accessors give
' named access to the report's five sections and its single parameter by fixed position. The
' cached wrapper of the same base name creates it.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel


Public Class CatTagNumbersBySelectedTagNumbers
    Inherits ReportClass


    Public Sub New()
        MyBase.New
    End Sub


    ''' <summary>
    ''' Short resource name of the embedded .rpt; it must match the resource actually embedded, and
    ''' the empty setter ignores changes.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CatTagNumbersBySelectedTagNumbers.rpt"
        End Get
        Set 
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Constant True; the setter discards assigned values.
            Return true
        End Get
        Set 
            'Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' Namespace-qualified name used to find the embedded resource; renaming the .rpt or
            ' its namespace means updating both this and ResourceName.
            Return "PetLicensing.CatTagNumbersBySelectedTagNumbers.rpt"
        End Get
        Set 
            'do nothing
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the property grid and from designer serialization; these accessors are runtime
    ''' conveniences only.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> Public ReadOnly Property ReportHeaderSection1() As Section
        Get
            ' Index 0 is assumed to be the report header; all five section accessors rely on the
            ' .rpt keeping this section order.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> Public ReadOnly Property PageHeaderSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> Public ReadOnly Property DetailSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> Public ReadOnly Property ReportFooterSection1() As Section
        Get
            ' Index 3 is the report footer, placed before the page footer at index 4, so these two
            ' indexes are not interchangeable.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> Public ReadOnly Property PageFooterSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Parameter_TagRange() As IParameterField
        Get
            ' The TagRange parameter is taken as the first and only parameter field; adding or
            ' reordering parameters in the .rpt would make this return a different one.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

End Class
