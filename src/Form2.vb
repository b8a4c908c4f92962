Option Strict Off
Option Explicit On
''' <summary>
''' EnviarBajas y Enviartransferencias sólo la crean y la desechan.
''' </summary>
Public Class Form2
    Inherits System.Windows.Forms.Form
End Class
