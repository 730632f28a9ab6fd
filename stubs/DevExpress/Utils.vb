' Part of a stand-in for DevExpress WinForms (not the real library): the shared enumerations and the
' appearance object that the library's dialogs use.

Namespace DevExpress.Utils

    ''' <summary>A three-way switch; only True and False are used.</summary>
    Public Enum DefaultBoolean
        [True]
        [False]
    End Enum

    ''' <summary>Where a layout item shows its text; the stand-in shows it above the control.</summary>
    Public Enum Locations
        Top
    End Enum

    ''' <summary>The look of a part of a control; here only its font.</summary>
    Public Class AppearanceObject
        Private ReadOnly m_Apply As Action(Of Font)
        Private m_Font As Font

        ''' <param name="apply">Called with the new font each time Font is set.</param>
        Friend Sub New(apply As Action(Of Font))
            m_Apply = apply
        End Sub

        Public Property Font As Font
            Get
                Return m_Font
            End Get
            Set(value As Font)
                m_Font = value
                m_Apply(value)
            End Set
        End Property

        ''' <summary>The font in use: the one set, else the default font of controls.</summary>
        Public Function GetFont() As Font
            Return If(m_Font, Control.DefaultFont)
        End Function
    End Class

End Namespace
