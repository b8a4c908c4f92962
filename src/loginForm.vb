Option Strict Off
Option Explicit On
''' <summary>
''' Pide el usuario y la contraseña de los servicios. Aceptar deja en token el UsernameToken que
''' ConfigureProxy agrega a cada llamada; Cancelar responde DialogResult.Cancel.
''' </summary>
Public Class loginForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only by BtnAceptar_Click, so it stays Nothing until Aceptar is pressed; callers should
    ''' read it only when ShowDialog returns OK.
    ''' </summary>
    Public token As Microsoft.Web.Services2.Security.Tokens.UsernameToken

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents TxtContrasena As System.Windows.Forms.TextBox
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    Friend WithEvents BtnCancelar As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtUsuario = New System.Windows.Forms.TextBox
        Me.TxtContrasena = New System.Windows.Forms.TextBox
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.BtnCancelar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.Text = "Usuario:"
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.Text = "Contraseña:"
        Me.TxtUsuario.Location = New System.Drawing.Point(96, 14)
        Me.TxtUsuario.Size = New System.Drawing.Size(160, 20)
        Me.TxtContrasena.Location = New System.Drawing.Point(96, 46)
        Me.TxtContrasena.PasswordChar = "*"c
        Me.TxtContrasena.Size = New System.Drawing.Size(160, 20)
        Me.BtnAceptar.Location = New System.Drawing.Point(96, 80)
        Me.BtnAceptar.Size = New System.Drawing.Size(75, 24)
        Me.BtnAceptar.Text = "Aceptar"
        Me.BtnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancelar.Location = New System.Drawing.Point(181, 80)
        Me.BtnCancelar.Size = New System.Drawing.Size(75, 24)
        Me.BtnCancelar.Text = "Cancelar"
        Me.AcceptButton = Me.BtnAceptar
        Me.CancelButton = Me.BtnCancelar
        Me.ClientSize = New System.Drawing.Size(272, 116)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label2, Me.TxtUsuario, Me.TxtContrasena, Me.BtnAceptar, Me.BtnCancelar})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Usuario y Contraseña"
        Me.ResumeLayout(False)
    End Sub

#End Region

    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        ' Built from whatever the boxes hold; an empty user or password is not checked here.
        token = New Microsoft.Web.Services2.Security.Tokens.UsernameToken(TxtUsuario.Text, TxtContrasena.Text)
        ' Aceptar has no DialogResult in the designer, so OK is set only after the token exists;
        ' Cancelar returns Cancel through its own DialogResult and leaves token untouched.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
