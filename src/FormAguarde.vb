''' <summary>
''' Wait screen shown by Aguarde_Em_Andamento.Iniciar_Espera. It closes itself once
''' Fechar_Form_Aguarde is "Fechar", which Finalizar_espera sets.
''' </summary>
Public Class FormAguarde
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The timer is enabled when the form is built, so it checks the flag about every 100 ms from
    ''' creation on, and the form closes roughly one interval after the flag is set.
    ''' </summary>
    Private WithEvents TimerFechar As New Timer With {.Interval = 100, .Enabled = True}

    Public Sub New()
        Me.Text = "Aguarde"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(260, 60)
        Me.Controls.Add(New Label With {.Text = "Aguarde, em andamento...", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
    End Sub

    Private Sub TimerFechar_Tick(sender As Object, e As EventArgs) Handles TimerFechar.Tick
        If Fechar_Form_Aguarde = "Fechar" Then
            ' The timer is stopped before Close so that a later tick cannot call Close again on a
            ' form that is already closing.
            TimerFechar.Stop()
            Me.Close()
        End If
    End Sub
End Class
