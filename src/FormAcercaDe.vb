Option Strict Off
Option Explicit On
''' <summary>
''' Acerca de: el nombre y la versión del programa.
''' </summary>
Public Class FormAcercaDe
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Friend WithEvents LblNombre As System.Windows.Forms.Label
    Friend WithEvents LblVersion As System.Windows.Forms.Label
    ''' <summary>
    ''' BtnAceptar's DialogResult of OK, together with AcceptButton, lets a click or Enter close the
    ''' dialog without any Click handler.
    ''' </summary>
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LblNombre = New System.Windows.Forms.Label
        Me.LblVersion = New System.Windows.Forms.Label
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.LblNombre.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LblNombre.Location = New System.Drawing.Point(8, 16)
        Me.LblNombre.Size = New System.Drawing.Size(304, 24)
        Me.LblVersion.Location = New System.Drawing.Point(8, 48)
        Me.LblVersion.Size = New System.Drawing.Size(304, 16)
        Me.BtnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnAceptar.Location = New System.Drawing.Point(237, 80)
        Me.BtnAceptar.Size = New System.Drawing.Size(75, 24)
        Me.BtnAceptar.Text = "Aceptar"
        Me.AcceptButton = Me.BtnAceptar
        Me.ClientSize = New System.Drawing.Size(320, 112)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblNombre, Me.LblVersion, Me.BtnAceptar})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Acerca de..."
        Me.ResumeLayout(False)
    End Sub

#End Region

    Private Sub FormAcercaDe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblNombre.Text = My.Application.Info.ProductName
        LblVersion.Text = "Versión " & My.Application.Info.Version.ToString
    End Sub

End Class
