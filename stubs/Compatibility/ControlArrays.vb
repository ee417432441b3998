' Stand-in for the VB6 compatibility library's control arrays (LabelArray, PictureBoxArray,
' RadioButtonArray): members are set by index in the designer, read back by index, and a Click
' of any member is raised with that member as sender.
Imports System.ComponentModel

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public MustInherit Class ControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly members As New Dictionary(Of Short, T)

        ''' <summary>
        ''' Only Click is forwarded in this stub, while the library's control arrays also raise
        ''' their members' other events, such as DoubleClick and MouseDown.
        ''' </summary>
        Public Event Click As EventHandler

        Protected Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Short) As T
            Get
                Return members(index)
            End Get
        End Property

        Public Sub SetIndex(ByVal member As T, ByVal index As Short)
            members(index) = member
            AddHandler member.Click, AddressOf OnMemberClick
        End Sub

        Public Function GetIndex(ByVal member As T) As Short
            For Each pair In members
                If pair.Value Is member Then Return pair.Key
            Next
            Return -1
        End Function

        Private Sub OnMemberClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelArray
        Inherits ControlArray(Of Label)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class PictureBoxArray
        Inherits ControlArray(Of PictureBox)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits ControlArray(Of RadioButton)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace
