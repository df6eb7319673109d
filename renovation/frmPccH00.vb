''' <summary>
''' The H00 form: MainModule1 opens it as a dialog for PAS=H00.
''' </summary>
Public Class frmPccH00
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "frmPccH00"
    End Sub
End Class
