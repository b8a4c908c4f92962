Option Strict Off
Option Explicit On
''' <summary>
''' Opciones de Internet: el proxy por el que se llega a los servicios, guardado con SaveSetting
''' donde GetConfProxy lo lee.
''' </summary>
Public Class FrmConfiguracion
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtProxyHost As System.Windows.Forms.TextBox
    Friend WithEvents NudProxyPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtProxyHost = New System.Windows.Forms.TextBox
        Me.NudProxyPort = New System.Windows.Forms.NumericUpDown
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.BtnCancelar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "Servidor proxy:"
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.Text = "Puerto:"
        Me.TxtProxyHost.Location = New System.Drawing.Point(112, 14)
        Me.TxtProxyHost.Size = New System.Drawing.Size(160, 20)
        Me.NudProxyPort.Location = New System.Drawing.Point(112, 46)
        Me.NudProxyPort.Maximum = New Decimal(65535)
        Me.NudProxyPort.Size = New System.Drawing.Size(64, 20)
        Me.BtnAceptar.Location = New System.Drawing.Point(112, 80)
        Me.BtnAceptar.Size = New System.Drawing.Size(75, 24)
        Me.BtnAceptar.Text = "Aceptar"
        Me.BtnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancelar.Location = New System.Drawing.Point(197, 80)
        Me.BtnCancelar.Size = New System.Drawing.Size(75, 24)
        Me.BtnCancelar.Text = "Cancelar"
        Me.AcceptButton = Me.BtnAceptar
        Me.CancelButton = Me.BtnCancelar
        Me.ClientSize = New System.Drawing.Size(288, 116)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label2, Me.TxtProxyHost, Me.NudProxyPort, Me.BtnAceptar, Me.BtnCancelar})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Opciones de Internet"
        Me.ResumeLayout(False)
    End Sub

#End Region

    ''' <summary>
    ''' Reads back what BtnAceptar saved under the product name and section "Configuración", so a
    ''' first run gets an empty host and port 0.
    ''' </summary>
    Private Sub FrmConfiguracion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtProxyHost.Text = GetSetting(Application.ProductName, "Configuración", "ProxyHost", "")
        ' With Option Strict Off the stored string is converted to Decimal implicitly; a value
        ' that is not a number, or lies outside 0 to 65535, throws here when it is assigned to the
        ' NumericUpDown.
        NudProxyPort.Value = GetSetting(Application.ProductName, "Configuración", "ProxyPort", "0")
    End Sub

    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        SaveSetting(Application.ProductName, "Configuración", "ProxyHost", TxtProxyHost.Text)
        ' The Decimal port is saved as its text, e.g. 8080 as "8080", which Load converts back.
        SaveSetting(Application.ProductName, "Configuración", "ProxyPort", NudProxyPort.Value)
        ' Aceptar has no DialogResult in the designer, so OK is set only after both values are
        ' saved; Cancelar closes through its own DialogResult and saves nothing.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
