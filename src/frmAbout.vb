Option Strict Off
Option Explicit On
''' <summary>
''' Menu About > Version: the program's name and version, and a button that closes it.
''' </summary>
Friend Class frmAbout
    Inherits System.Windows.Forms.Form

    Public WithEvents lblName As System.Windows.Forms.Label
    Public WithEvents lblVersion As System.Windows.Forms.Label
    Public WithEvents cmdOK As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblName.Location = New System.Drawing.Point(16, 16)
        Me.lblName.Size = New System.Drawing.Size(260, 20)
        Me.lblName.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblVersion.Location = New System.Drawing.Point(16, 44)
        Me.lblVersion.Size = New System.Drawing.Size(260, 20)
        Me.cmdOK.Location = New System.Drawing.Point(196, 76)
        Me.cmdOK.Size = New System.Drawing.Size(80, 26)
        Me.cmdOK.Text = "OK"
        Me.AcceptButton = Me.cmdOK
        Me.ClientSize = New System.Drawing.Size(292, 114)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
    End Sub

    ''' <summary>
    ''' Runs once when the form first loads, so both labels show the values current at that moment
    ''' rather than ones fixed in InitializeComponent.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        lblName.Text = gcProjectName
        lblVersion.Text = "Version " & Me.GetType().Assembly.GetName.Version.ToString()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
