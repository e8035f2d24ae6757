' Stand-in for the third-party ComponentFactory.Krypton.Toolkit library, not the real thing.
' The non-visual components: the palette manager and the caption button spec only keep their
' values; the check set keeps one of its check buttons checked.
Imports System.Collections.ObjectModel

Namespace ComponentFactory.Krypton.Toolkit

    Public Class KryptonManager
        Inherits Component

        Public Property GlobalPaletteMode As PaletteModeManager

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public Class ButtonSpecAny
        Inherits Component

        Public Property UniqueName As String = ""
    End Class

    ''' <summary>
    ''' Clicking one of the check buttons checks it and unchecks the others. CheckedButtonChanged
    ''' is raised when the clicked button is not the one last clicked.
    ''' </summary>
    Public Class KryptonCheckSet
        Inherits Component
        Implements ISupportInitialize

        Private mChecked As KryptonCheckButton

        Public Event CheckedButtonChanged As EventHandler

        Public ReadOnly Property CheckButtons As New KryptonCheckButtonCollection(Me)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Index in CheckButtons of the checked button, -1 when none is checked.
        ''' </summary>
        Public ReadOnly Property CheckedIndex As Integer
            Get
                For i As Integer = 0 To CheckButtons.Count - 1
                    If CheckButtons(i).Checked Then Return i
                Next
                Return -1
            End Get
        End Property

        ' The check box has already toggled itself when Click is raised.
        Friend Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim clicked As KryptonCheckButton = DirectCast(sender, KryptonCheckButton)
            For Each button As KryptonCheckButton In CheckButtons
                button.Checked = button Is clicked
            Next
            If clicked IsNot mChecked Then
                mChecked = clicked
                RaiseEvent CheckedButtonChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonCheckButtonCollection
        Inherits Collection(Of KryptonCheckButton)

        Private ReadOnly mOwner As KryptonCheckSet

        Friend Sub New(ByVal owner As KryptonCheckSet)
            mOwner = owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As KryptonCheckButton)
            MyBase.InsertItem(index, item)
            AddHandler item.Click, AddressOf mOwner.Button_Click
        End Sub
    End Class

End Namespace
