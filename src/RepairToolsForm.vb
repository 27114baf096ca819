''' <summary>
''' Hosts the repair panel. No tile or menu opens it: it is reached only through its default instance.
''' </summary>
Public Class RepairToolsForm
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    Dim o_UCRepair As UCRepair

    Public Sub New()
        ClientSize = New Size(768, 465)
    End Sub

    Private Sub RepairToolsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        o_UCRepair = New UCRepair
        ShowModalPanel(o_UCRepair, DevComponents.DotNetBar.Controls.eSlideSide.Left)
    End Sub

    Public Sub CancelRepair()
        CloseModalPanel(o_UCRepair, DevComponents.DotNetBar.Controls.eSlideSide.Left)
    End Sub
End Class
