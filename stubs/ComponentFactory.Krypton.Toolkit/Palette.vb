' Stand-in for the third-party ComponentFactory.Krypton.Toolkit library, not the real thing.
' This file holds the enums, the palette objects (plain classes that keep the values the
' program's designer code sets) and the Values objects whose text is the control's Text.
Namespace ComponentFactory.Krypton.Toolkit

    <Flags()> Public Enum PaletteDrawBorders
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
    End Enum

    ' Inherit means "not set": the control keeps its own default.
    Public Enum PaletteRelativeAlign
        Inherit = -1
        Near = 0
        Center = 1
        Far = 2
    End Enum

    Public Enum InheritBool
        Inherit
        [True]
        [False]
    End Enum

    Public Enum PaletteTextTrim
        Inherit
        Hide
    End Enum

    Public Enum ButtonStyle
        Command
        Cluster
    End Enum

    Public Enum PaletteMode
        Office2007Blue
        Office2007Silver
    End Enum

    Public Enum PaletteModeManager
        Office2007Black
    End Enum

    Public Enum LabelStyle
        NormalControl
        TitleControl
    End Enum

    Public Enum HeaderGroupCollapsedTarget
        CollapsedToBoth
    End Enum

    Public Enum VisualOrientation
        Left
        Right
    End Enum

    Public Class PaletteBack
        Public Property Color1 As Color
        Public Property Color2 As Color
    End Class

    Public Class PaletteBorder
        Public Property Color1 As Color
        Public Property Color2 As Color
        Public Property Draw As InheritBool
        Public Property DrawBorders As PaletteDrawBorders
    End Class

    Public Class PaletteContentText
        Public Property Color1 As Color
        Public Property Font As Font
        Public Property TextH As PaletteRelativeAlign = PaletteRelativeAlign.Inherit
        Public Property TextV As PaletteRelativeAlign = PaletteRelativeAlign.Inherit
        Public Property MultiLine As InheritBool
        Public Property MultiLineH As PaletteRelativeAlign = PaletteRelativeAlign.Inherit
        Public Property Trim As PaletteTextTrim
    End Class

    Public Class PaletteContent
        Public Property Color1 As Color
        Public Property Font As Font
        Public ReadOnly Property ShortText As New PaletteContentText
        Public ReadOnly Property LongText As New PaletteContentText
    End Class

    Public Class PaletteDoubleRedirect
        Public ReadOnly Property Back As New PaletteBack
        Public ReadOnly Property Border As New PaletteBorder
    End Class

    Public Class PaletteTripleRedirect
        Inherits PaletteDoubleRedirect
        Public ReadOnly Property Content As New PaletteContent
    End Class

    Public Class PaletteHeaderGroupRedirect
        Inherits PaletteDoubleRedirect
        Public ReadOnly Property HeaderPrimary As New PaletteTripleRedirect
    End Class

    Public Class PaletteListStateRedirect
        Inherits PaletteDoubleRedirect
        Public ReadOnly Property Item As New PaletteTripleRedirect
    End Class

    Public Class PaletteFormRedirect
        Public ReadOnly Property Header As New PaletteTripleRedirect
    End Class

    ''' <summary>
    ''' Values.Text of a label, button or check box: the control's own Text.
    ''' </summary>
    Public Class ContentValues
        Private ReadOnly mOwner As Control

        Friend Sub New(ByVal owner As Control)
            mOwner = owner
        End Sub

        Public Property Text As String
            Get
                Return mOwner.Text
            End Get
            Set(ByVal value As String)
                mOwner.Text = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Heading of a group box or of a primary header: the control's own Text, shown in its
    ''' caption. A secondary header has no owner and only keeps the values.
    ''' </summary>
    Public Class HeaderValuesBase
        Private ReadOnly mOwner As Control
        Private mHeading As String = ""

        Friend Sub New(ByVal owner As Control)
            mOwner = owner
        End Sub

        Public Property Heading As String
            Get
                If mOwner Is Nothing Then Return mHeading
                Return mOwner.Text
            End Get
            Set(ByVal value As String)
                If mOwner Is Nothing Then mHeading = value Else mOwner.Text = value
            End Set
        End Property

        Public Property Description As String = ""
        Public Property Image As Image
    End Class

    ''' <summary>
    ''' Copies the palette values that plain Windows Forms can show onto a control.
    ''' </summary>
    Friend Module PaletteApply

        Friend Sub ApplyBack(ByVal c As Control, ByVal back As PaletteBack)
            If Not back.Color1.IsEmpty Then c.BackColor = back.Color1
        End Sub

        Friend Sub ApplyText(ByVal c As Control, ByVal text As PaletteContentText)
            If text.Font IsNot Nothing Then c.Font = text.Font
            If Not text.Color1.IsEmpty Then c.ForeColor = text.Color1
        End Sub

        Friend Sub ApplyContent(ByVal c As Control, ByVal content As PaletteContent)
            If content.Font IsNot Nothing Then c.Font = content.Font
            If Not content.Color1.IsEmpty Then c.ForeColor = content.Color1
        End Sub

        ' ContentAlignment is 1 shifted by column (Left, Center, Right) plus 4 per row (Top, Middle, Bottom).
        Friend Function Align(ByVal text As PaletteContentText, ByVal defaultH As PaletteRelativeAlign) As ContentAlignment
            Dim h As PaletteRelativeAlign = If(text.TextH = PaletteRelativeAlign.Inherit, defaultH, text.TextH)
            Dim v As PaletteRelativeAlign = If(text.TextV = PaletteRelativeAlign.Inherit, PaletteRelativeAlign.Center, text.TextV)
            Return CType(1 << (CInt(h) + 4 * CInt(v)), ContentAlignment)
        End Function

        Friend Sub ApplyButton(ByVal b As ButtonBase, ByVal common As PaletteTripleRedirect, ByVal normal As PaletteTripleRedirect,
                               ByVal pressed As PaletteTripleRedirect, ByVal tracking As PaletteTripleRedirect)
            ApplyText(b, common.Content.ShortText)
            b.TextAlign = Align(common.Content.ShortText, PaletteRelativeAlign.Center)
            ApplyBack(b, common.Back)
            ApplyBack(b, normal.Back)
            b.FlatStyle = FlatStyle.Flat
            If Not common.Border.Color1.IsEmpty Then b.FlatAppearance.BorderColor = common.Border.Color1
            If Not pressed.Back.Color1.IsEmpty Then b.FlatAppearance.MouseDownBackColor = pressed.Back.Color1
            If Not tracking.Back.Color1.IsEmpty Then b.FlatAppearance.MouseOverBackColor = tracking.Back.Color1
        End Sub

    End Module

End Namespace
