''' <summary>
''' The main form that My.Application opens: the map control fills it, and the form creates its Map
''' from that control when it loads.
''' </summary>
Public Class Print
    Inherits System.Windows.Forms.Form

    Friend WithEvents AxMapObject1 As AxPrileRel.AxMapObject
    Private pMap As PrileRel.Map

    Public Sub New()
        AxMapObject1 = New AxPrileRel.AxMapObject
        AxMapObject1.Dock = DockStyle.Fill
        Controls.Add(AxMapObject1)
        Text = BcmsUtility.setFormTitle("lanteLix")
    End Sub

    Private Sub Print_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pMap = AxMapObject1.CreateMap()
    End Sub
End Class
