' Stand-in for the third-party ComponentFactory.Krypton.Toolkit library, not the real thing.
' Each control is the matching plain Windows Forms control, so binding, events and PerformClick
' work natively. The palette values the designer code sets are kept, and the ones plain
' Windows Forms can show (fonts, colours, alignment) are copied onto the control when it is
' created.
Namespace ComponentFactory.Krypton.Toolkit

    ''' <summary>
    ''' A form whose window caption shows Text and, after a dash, TextExtra. Text itself stays the
    ''' plain text the program set.
    ''' </summary>
    Public Class KryptonForm
        Inherits Form

        Private mText As String = ""
        Private mTextExtra As String = ""
        Private mSettingCaption As Boolean

        Public ReadOnly Property StateCommon As New PaletteFormRedirect
        Public ReadOnly Property ButtonSpecs As New List(Of ButtonSpecAny)

        Public Property TextExtra As String
            Get
                Return mTextExtra
            End Get
            Set(ByVal value As String)
                mTextExtra = If(value, "")
                ShowCaption()
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                ' While the caption is being set the base compares against the shown caption.
                If mSettingCaption Then Return MyBase.Text
                Return mText
            End Get
            Set(ByVal value As String)
                mText = If(value, "")
                ShowCaption()
            End Set
        End Property

        Private Function Caption() As String
            If String.IsNullOrEmpty(mTextExtra) Then Return mText
            Return mText & " - " & mTextExtra
        End Function

        Private Sub ShowCaption()
            mSettingCaption = True
            Try
                MyBase.Text = Caption()
            Finally
                mSettingCaption = False
            End Try
        End Sub

        Protected Overrides ReadOnly Property CreateParams As CreateParams
            Get
                Dim cp As CreateParams = MyBase.CreateParams
                cp.Caption = Caption()
                Return cp
            End Get
        End Property
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property StateCommon As New PaletteBack

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' Palette values are copied onto the control only once, here at creation, so
            ' StateCommon changes made later are not shown in this stub; Krypton draws from its
            ' palette each time it paints.
            ApplyBack(Me, StateCommon)
        End Sub
    End Class

    ''' <summary>
    ''' Shared body of the group box and the header group: a caption on top of a Panel that holds
    ''' the children. The caption shows the control's Text.
    ''' </summary>
    Public MustInherit Class CaptionedPanel
        Inherits Panel
        Implements ISupportInitialize

        Protected ReadOnly CaptionLabel As New Label
        Private ReadOnly mPanel As New Panel

        Protected Sub New()
            mPanel.Dock = DockStyle.Fill
            CaptionLabel.Dock = DockStyle.Top
            CaptionLabel.Height = 24
            CaptionLabel.TextAlign = ContentAlignment.MiddleLeft
            ' The last added docks first, so the caption takes the top and the panel the rest.
            Controls.Add(mPanel)
            Controls.Add(CaptionLabel)
        End Sub

        Public ReadOnly Property Panel As Panel
            Get
                Return mPanel
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            CaptionLabel.Text = Text
            MyBase.OnTextChanged(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonGroupBox
        Inherits CaptionedPanel

        Public ReadOnly Property StateCommon As New PaletteTripleRedirect
        Public ReadOnly Property Values As New HeaderValuesBase(Me)
        Public Property CaptionStyle As LabelStyle

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyBack(Me, StateCommon.Back)
            ApplyText(CaptionLabel, StateCommon.Content.ShortText)
        End Sub
    End Class

    Public Class KryptonHeaderGroup
        Inherits CaptionedPanel

        Public ReadOnly Property StateCommon As New PaletteHeaderGroupRedirect
        Public ReadOnly Property ValuesPrimary As New HeaderValuesBase(Me)
        ''' <summary>
        ''' The secondary header is never drawn in this stub: ValuesSecondary,
        ''' HeaderVisibleSecondary and CollapseTarget are only stored, whereas Krypton shows a
        ''' second header bar and can collapse the group down to a header.
        ''' </summary>
        Public ReadOnly Property ValuesSecondary As New HeaderValuesBase(Nothing)
        Public Property CollapseTarget As HeaderGroupCollapsedTarget
        Public Property HeaderVisibleSecondary As Boolean = True

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyBack(Me, StateCommon.Back)
            ApplyBack(CaptionLabel, StateCommon.HeaderPrimary.Back)
            ApplyText(CaptionLabel, StateCommon.HeaderPrimary.Content.ShortText)
        End Sub
    End Class

    Public Class KryptonLabel
        Inherits Label

        Public ReadOnly Property StateCommon As New PaletteContent
        Public ReadOnly Property Values As New ContentValues(Me)

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyText(Me, StateCommon.ShortText)
            TextAlign = Align(StateCommon.ShortText, PaletteRelativeAlign.Near)
        End Sub
    End Class

    Public Class KryptonButton
        Inherits Button

        Public ReadOnly Property StateCommon As New PaletteTripleRedirect
        Public ReadOnly Property StateNormal As New PaletteTripleRedirect
        Public ReadOnly Property StatePressed As New PaletteTripleRedirect
        Public ReadOnly Property StateTracking As New PaletteTripleRedirect
        Public ReadOnly Property Values As New ContentValues(Me)
        ''' <summary>
        ''' ButtonStyle and PaletteMode are only stored in this stub; in Krypton they choose the
        ''' look the button is drawn with.
        ''' </summary>
        Public Property ButtonStyle As ButtonStyle
        Public Property PaletteMode As PaletteMode

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyButton(Me, StateCommon, StateNormal, StatePressed, StateTracking)
        End Sub
    End Class

    ''' <summary>
    ''' A check box drawn as a button. PerformClick clicks it like a mouse click does.
    ''' </summary>
    Public Class KryptonCheckButton
        Inherits CheckBox

        Public ReadOnly Property StateCommon As New PaletteTripleRedirect
        Public ReadOnly Property StateNormal As New PaletteTripleRedirect
        Public ReadOnly Property StatePressed As New PaletteTripleRedirect
        Public ReadOnly Property StateTracking As New PaletteTripleRedirect
        Public ReadOnly Property StateCheckedNormal As New PaletteTripleRedirect
        Public ReadOnly Property StateCheckedPressed As New PaletteTripleRedirect
        Public ReadOnly Property StateCheckedTracking As New PaletteTripleRedirect
        Public ReadOnly Property Values As New ContentValues(Me)
        Public Property PaletteMode As PaletteMode

        Public Sub New()
            Appearance = Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
        End Sub

        Public Sub PerformClick()
            OnClick(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyButton(Me, StateCommon, StateNormal, StatePressed, StateTracking)
            If Not StateCheckedNormal.Back.Color1.IsEmpty Then FlatAppearance.CheckedBackColor = StateCheckedNormal.Back.Color1
        End Sub
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox

        Public ReadOnly Property StateCommon As New PaletteContent
        Public ReadOnly Property Values As New ContentValues(Me)
        Public Property LabelStyle As LabelStyle

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyText(Me, StateCommon.ShortText)
        End Sub
    End Class

    Public Class KryptonRadioButton
        Inherits RadioButton

        Private mCheckPosition As VisualOrientation

        Public ReadOnly Property StateCommon As New PaletteContent
        Public ReadOnly Property Values As New ContentValues(Me)

        Public Property CheckPosition As VisualOrientation
            Get
                Return mCheckPosition
            End Get
            Set(ByVal value As VisualOrientation)
                mCheckPosition = value
                ' Only Right moves the check; Top and Bottom fall through to the left here,
                ' whereas Krypton puts the check above or below the text.
                CheckAlign = If(value = VisualOrientation.Right, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft)
            End Set
        End Property

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyText(Me, StateCommon.ShortText)
        End Sub
    End Class

    Public Class KryptonTextBox
        Inherits TextBox

        Public ReadOnly Property StateCommon As New PaletteTripleRedirect

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyBack(Me, StateCommon.Back)
            ApplyContent(Me, StateCommon.Content)
        End Sub
    End Class

    ''' <summary>
    ''' As on Windows: Text leaves out the prompt characters (Mono's keeps them), and a binding with
    ''' formatting enabled, as the designer adds them, that cannot parse the text leaves its source
    ''' as it was (Mono's Binding throws, and drops the formatting flag).
    ''' </summary>
    Public Class KryptonMaskedTextBox
        Inherits MaskedTextBox

        Public ReadOnly Property StateCommon As New PaletteTripleRedirect

        Public Overrides Property Text As String
            Get
                If Mask = "" Then Return MyBase.Text
                Return MyBase.Text.Replace(PromptChar, "")
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            Try
                MyBase.OnTextChanged(e)
            Catch ex As ArgumentException When DataBindings.Count > 0
            End Try
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyBack(Me, StateCommon.Back)
            ApplyContent(Me, StateCommon.Content)
        End Sub
    End Class

    Public Class KryptonRichTextBox
        Inherits RichTextBox

        Public ReadOnly Property StateCommon As New PaletteTripleRedirect

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyBack(Me, StateCommon.Back)
            ApplyContent(Me, StateCommon.Content)
            If StateCommon.Border.Draw = InheritBool.False Then BorderStyle = BorderStyle.None
        End Sub
    End Class

    Public Class KryptonListBox
        Inherits ListBox

        Public ReadOnly Property StateCommon As New PaletteListStateRedirect
        Public ReadOnly Property StatePressed As New PaletteListStateRedirect
        Public ReadOnly Property StateTracking As New PaletteListStateRedirect
        Public ReadOnly Property StateCheckedNormal As New PaletteListStateRedirect
        Public ReadOnly Property StateCheckedPressed As New PaletteListStateRedirect
        Public ReadOnly Property StateCheckedTracking As New PaletteListStateRedirect

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyBack(Me, StateCommon.Back)
            ApplyText(Me, StateCommon.Item.Content.ShortText)
            If StateCommon.Border.Draw = InheritBool.False Then BorderStyle = BorderStyle.None
        End Sub
    End Class

End Namespace
