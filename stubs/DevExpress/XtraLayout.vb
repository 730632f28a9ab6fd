' Part of a stand-in for DevExpress WinForms (not the real library): the layout control. The
' controls keep the places the designer gives them; an item whose text is visible shows that text
' above its control.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout

    Public Enum SizeConstraintsType
        Custom
    End Enum

    ''' <summary>Holds the controls of the layout items of Root.</summary>
    Public Class LayoutControl
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property OptionsView As New LayoutOptionsView

        Public Property Root As LayoutControlGroup

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Adds the text label of each item whose text is visible.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each item In TextItems()
                Controls.Add(item.TextLabel)
            Next
        End Sub

        ''' <summary>Puts each text label just above its item's control, as wide as the control.</summary>
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            For Each item In TextItems()
                Dim label = item.TextLabel
                Dim textHeight = label.PreferredHeight
                label.SetBounds(item.Control.Left, item.Control.Top - textHeight - 2, item.Control.Width, textHeight)
            Next
        End Sub

        Private Function TextItems() As IEnumerable(Of LayoutControlItem)
            If Root Is Nothing Then Return Enumerable.Empty(Of LayoutControlItem)()
            Return Root.Items.OfType(Of LayoutControlItem)().Where(Function(i) i.TextVisible AndAlso i.Control IsNot Nothing)
        End Function
    End Class

    ''' <summary>Kept, not acted on.</summary>
    Public Class LayoutOptionsView
        Public Property UseDefaultDragAndDropRendering As Boolean
    End Class

    ''' <summary>The group of items of a LayoutControl; its other settings are kept, not acted on.</summary>
    Public Class LayoutControlGroup
        Implements ISupportInitialize

        Public ReadOnly Property Items As New List(Of BaseLayoutItem)
        Public Property Name As String
        Public Property Size As Size
        Public Property Padding As Utils.Padding
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property GroupBordersVisible As Boolean
        Public Property TextVisible As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A place in the layout; Location, Size and TextSize are kept, not acted on.</summary>
    Public MustInherit Class BaseLayoutItem
        Implements ISupportInitialize

        Public Property Name As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextSize As Size

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A place for one control, with a text shown above it while TextVisible.</summary>
    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Friend ReadOnly TextLabel As New Label

        Public Property Control As Control
        Public Property TextVisible As Boolean = True
        Public Property TextLocation As Locations
        Public Property MaxSize As Size
        Public Property MinSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType

        Public Property Text As String
            Get
                Return TextLabel.Text
            End Get
            Set(value As String)
                TextLabel.Text = value
            End Set
        End Property
    End Class

    ''' <summary>An empty place in the layout.</summary>
    Public Class EmptySpaceItem
        Inherits BaseLayoutItem

        Public Property AllowHotTrack As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraLayout.Utils

    ''' <summary>The inner margins of a layout group; kept, not acted on.</summary>
    Public Structure Padding
        Private ReadOnly m_Left, m_Top, m_Right, m_Bottom As Integer

        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            m_Left = left
            m_Top = top
            m_Right = right
            m_Bottom = bottom
        End Sub
    End Structure

End Namespace
