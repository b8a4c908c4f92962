Option Strict Off
Option Explicit On
''' <summary>
''' Muestra el informe ReporteName, de la carpeta del programa, con la fórmula de selección que
''' CrearSelectionFormula dejó en ClsCrystal.
''' </summary>
Public Class FormVisor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' File name of the report, relative to the program's folder; it must be set before the form is
    ''' shown, because Load combines it with Application.StartupPath.
    ''' </summary>
    Public ReporteName As String

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SuspendLayout()
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Text = "Acuse de Recibo"
        Me.ResumeLayout(False)
    End Sub

#End Region

    Private Sub FormVisor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Reporte As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Reporte.Load(System.IO.Path.Combine(Application.StartupPath, ReporteName))
        ' Whatever formula the shared ClsCrystal holds at load time is used, so it has to be
        ' filled before this form is shown; a later change does not reach this viewer.
        Reporte.RecordSelectionFormula = ClsCrystal.SelectionFormula
        CrystalReportViewer1.ReportSource = Reporte
    End Sub

End Class
