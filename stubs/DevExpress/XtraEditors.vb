' Part of a stand-in for DevExpress WinForms (not the real library): the button and the text box,
' made from the Windows Forms ones.
Imports System.ComponentModel
Imports DevExpress.XtraLayout

Namespace DevExpress.XtraEditors

    ''' <summary>A button with an image before its text; DialogResult, Text and Click come from Button.</summary>
    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            ImageOptions = New SimpleButtonImageOptions(Me)
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public ReadOnly Property ImageOptions As SimpleButtonImageOptions

        ''' <summary>Kept, not acted on.</summary>
        Public Property StyleController As LayoutControl
    End Class

    ''' <summary>The image of a SimpleButton.</summary>
    Public Class SimpleButtonImageOptions
        Private ReadOnly m_Button As SimpleButton

        Friend Sub New(button As SimpleButton)
            m_Button = button
        End Sub

        Public Property Image As Image
            Get
                Return m_Button.Image
            End Get
            Set(value As Image)
                m_Button.Image = value
            End Set
        End Property
    End Class

    ''' <summary>A one-line text box; Text comes from TextBox.</summary>
    Public Class TextEdit
        Inherits TextBox

        Public ReadOnly Property Properties As New TextEditProperties

        ''' <summary>Kept, not acted on.</summary>
        Public Property StyleController As LayoutControl
    End Class

    ''' <summary>The settings of a TextEdit; the designer only brackets them with BeginInit/EndInit.</summary>
    Public Class TextEditProperties
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
