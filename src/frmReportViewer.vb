Option Strict Off
Option Explicit On
''' <summary>
''' Preview of one report. modReports.PrintPreview sets Report and shows the form modally.
''' </summary>
Friend Class frmReportViewer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must be set before the form is shown, because Load copies it to the viewer only once and
    ''' later changes are not displayed.
    ''' </summary>
    Public Report As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public WithEvents crvReport As CrystalDecisions.Windows.Forms.CrystalReportViewer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.crvReport = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.crvReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientSize = New System.Drawing.Size(760, 540)
        Me.Controls.Add(Me.crvReport)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Report Viewer"
    End Sub

    Private Sub frmReportViewer_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        crvReport.ReportSource = Report
    End Sub
End Class
