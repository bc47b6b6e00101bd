' Shows the outcome of an open operation that runs on a background worker. Load hides the result
' panel and starts the worker. OK or Non then fills in the result, and each starts Timer1, whose
' tick closes the form.
Imports System.ComponentModel

Public Class FrmOpen

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Me.Close()

    End Sub

    Public Function OK()

        Label2.Text = "Ouverture terminé !"
        Panel2.Visible = True
        PictureBox1.Visible = True
        Timer1.Start()

    End Function

    Public Function Non()

        Panel2.Visible = True
        Label2.Text = "Erreur d'ouverture !"
        PictureBox1.Visible = False
        Timer1.Start()

    End Function

    Private Sub FrmOpen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Panel2.Visible = False
        ' RunWorkerAsync throws InvalidOperationException if the worker is already busy, so this
        ' form expects an idle worker each time it loads.
        Travail().RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' The worker that Load starts; FrmSave gives FormMain's save worker.
    ''' </summary>
    Protected Overridable Function Travail() As System.ComponentModel.BackgroundWorker
        Return FormMain.BW_Open
    End Function

    Private Sub FrmOpen_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

        ' Stopping the timer keeps a pending tick from calling Close again once the form is
        ' already closing.
        Timer1.Stop()

    End Sub

End Class
