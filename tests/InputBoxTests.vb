Imports LORVAVEX.EVRERA.Forms

Public Class InputBoxTests

    <Fact>
    Public Sub InputBox_ShowsThePromptAndReturnsTheTypedTextOrTheDefault()
        ' The arguments are the prompt, the caption and the default text. The caption becomes the
        ' form's Text and the default text fills the edit box.
        Using Entrada As New frm_InputBox("Escriba su nombre", "Registro", "anonimo")
            Entrada.Show()
            Dim Caja = Entrada.Controls.Find("MessageTextEdit", True)(0)
            Dim Texto = Caja.Parent.Controls.OfType(Of Label).Single(Function(l) l.Text = "Escriba su nombre")
            Assert.True(Texto.Visible AndAlso Texto.Bottom <= Caja.Top)
            Assert.Equal("Registro", Entrada.Text)
            Assert.Equal("anonimo", Caja.Text)

            Caja.Text = "Lucia"
            ' Accepting returns OK and puts the typed text in Mensaje.
            CType(Entrada.Controls.Find("AceptarSimpleButton", True)(0), Button).PerformClick()
            Assert.Equal(DialogResult.OK, Entrada.DialogResult)
            Assert.Equal("Lucia", Entrada.Mensaje)
        End Using

        ' Cancelling discards the typed "Lucia". Mensaje then holds the default given to the
        ' constructor, or Nothing when only the prompt was passed.
        For Each Caso In {(New frm_InputBox("Nombre", "Registro", "anonimo"), "anonimo"), (New frm_InputBox("Nombre"), Nothing)}
            Using Entrada = Caso.Item1
                Entrada.Show()
                Entrada.Controls.Find("MessageTextEdit", True)(0).Text = "Lucia"
                CType(Entrada.Controls.Find("CancelarSimpleButton", True)(0), Button).PerformClick()
                Assert.Equal(DialogResult.Cancel, Entrada.DialogResult)
                Assert.Equal(Caso.Item2, Entrada.Mensaje)
            End Using
        Next
    End Sub

End Class
