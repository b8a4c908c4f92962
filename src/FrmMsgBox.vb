Option Strict Off
Option Explicit On
''' <summary>
''' Muestra un error de los servicios: MensajeError pone el título, la primera línea del mensaje
''' en lblMessage y el detalle completo en TxtDetalles.
''' </summary>
Public Class FrmMsgBox
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Friend WithEvents lblMessage As System.Windows.Forms.Label
    ''' <summary>
    ''' Multiline, read-only and scrollable both ways, so a long detail can be read, selected and
    ''' copied but not edited.
    ''' </summary>
    Friend WithEvents TxtDetalles As System.Windows.Forms.TextBox
    ''' <summary>
    ''' No CancelButton is set, so Esc does not close this dialog; only Aceptar or Enter does,
    ''' returning OK.
    ''' </summary>
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblMessage = New System.Windows.Forms.Label
        Me.TxtDetalles = New System.Windows.Forms.TextBox
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.lblMessage.Location = New System.Drawing.Point(8, 8)
        Me.lblMessage.Size = New System.Drawing.Size(424, 40)
        Me.TxtDetalles.Location = New System.Drawing.Point(8, 56)
        Me.TxtDetalles.Multiline = True
        Me.TxtDetalles.ReadOnly = True
        Me.TxtDetalles.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtDetalles.Size = New System.Drawing.Size(424, 160)
        Me.BtnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnAceptar.Location = New System.Drawing.Point(357, 224)
        Me.BtnAceptar.Size = New System.Drawing.Size(75, 24)
        Me.BtnAceptar.Text = "Aceptar"
        Me.AcceptButton = Me.BtnAceptar
        Me.ClientSize = New System.Drawing.Size(440, 256)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblMessage, Me.TxtDetalles, Me.BtnAceptar})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
    End Sub

#End Region

End Class
