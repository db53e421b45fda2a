''' <summary>
''' Ventana "Acerca de": título y versión del programa.
''' </summary>
Public Class AcercaDe
    Inherits System.Windows.Forms.Form

    Private WithEvents btnAceptar As New Button

    Public Sub New()
        Dim lblTitulo As New Label
        Text = "Acerca de " & My.Application.Info.Title
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(300, 110)
        lblTitulo.SetBounds(12, 12, 276, 50)
        ' Version.ToString writes all four parts of the assembly version, separated by dots, on a
        ' second line under the title.
        lblTitulo.Text = My.Application.Info.Title & vbNewLine & "Versión " & My.Application.Info.Version.ToString
        btnAceptar.SetBounds(213, 75, 75, 23)
        btnAceptar.Text = "Aceptar"
        ' With DialogResult set to OK, a click closes the dialog when it is shown with ShowDialog
        ' and returns OK; AcceptButton lets Enter do the same.
        btnAceptar.DialogResult = Windows.Forms.DialogResult.OK
        AcceptButton = btnAceptar
        Controls.Add(lblTitulo)
        Controls.Add(btnAceptar)
    End Sub

End Class
