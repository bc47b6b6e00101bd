''' <summary>
''' FrmOpen's twin for saving: its Load starts FormMain.BW_Save in place of BW_Open.
''' </summary>
Public Class FrmSave
    Protected Overrides Function Travail() As ComponentModel.BackgroundWorker
        Return FormMain.BW_Save
    End Function

    Public Shadows Sub OK()
        MyBase.OK()
        Label2.Text = "Enregistrement terminé !"
    End Sub

    Public Shadows Sub Non()
        MyBase.Non()
        Label2.Text = "Erreur d'enregistrement !"
    End Sub
End Class
