Namespace Forms
Public Class frm_InputBox

    ''' <summary>
    ''' Holds the result; Nothing unless a default was given or Aceptar was clicked, so check for OK
    ''' first.
    ''' </summary>
    Public Property Mensaje As String = Nothing

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Public Sub New(ByVal Mensaje As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        MessageLayoutControlItem.Text = Mensaje
    End Sub

    Public Sub New(ByVal Mensaje As String, ByVal Titulo As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ' Fijamos el Título
        Me.Text = Titulo
        MessageLayoutControlItem.Text = Mensaje
    End Sub

    Public Sub New(ByVal Mensaje As String, ByVal Titulo As String, ByVal ValorDefault As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ' Fijamos el Título
        Me.Text = Titulo
        MessageLayoutControlItem.Text = Mensaje
        ' The default is stored in Mensaje as well, so Cancel returns it instead of Nothing.
        Me.Mensaje = ValorDefault
        MessageTextEdit.Text = Me.Mensaje

    End Sub
    Private Sub AceptarSimpleButton_Click(sender As Object, e As EventArgs) Handles AceptarSimpleButton.Click
        ' Only Aceptar copies the typed text back.
        Mensaje = MessageTextEdit.Text
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CancelarSimpleButton_Click(sender As Object, e As EventArgs) Handles CancelarSimpleButton.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
End Namespace
