' Stand-in for Crystal Reports (CrystalDecisions), which no package registry serves.
' ReportDocument keeps the report file it is given and its selection formula, and the viewer
' shows which report and which formula it was given; nothing is rendered.

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Private mFileName As String
        Private mRecordSelectionFormula As String

        Public Sub Load(ByVal filename As String)
            mFileName = filename
        End Sub

        Public ReadOnly Property FileName() As String
            Get
                Return mFileName
            End Get
        End Property

        Public Property RecordSelectionFormula() As String
            Get
                Return mRecordSelectionFormula
            End Get
            Set(ByVal Value As String)
                mRecordSelectionFormula = Value
            End Set
        End Property
    End Class

End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private mReportSource As Object
        Private TxtReporte As New System.Windows.Forms.TextBox

        Public Sub New()
            TxtReporte.Multiline = True
            TxtReporte.ReadOnly = True
            TxtReporte.Dock = System.Windows.Forms.DockStyle.Fill
            Controls.Add(TxtReporte)
        End Sub

        Public Property ReportSource() As Object
            Get
                Return mReportSource
            End Get
            Set(ByVal Value As Object)
                mReportSource = Value
                Dim Reporte As CrystalDecisions.CrystalReports.Engine.ReportDocument = Value
                TxtReporte.Text = "Informe: " & Reporte.FileName & vbCrLf & _
                    "Fórmula de selección: " & Reporte.RecordSelectionFormula
            End Set
        End Property
    End Class

End Namespace
