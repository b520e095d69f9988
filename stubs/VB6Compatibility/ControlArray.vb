' Stand-in for the control arrays of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility),
' which is not to be had here: only the members that Frm_thumbnail calls.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public MustInherit Class ControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly 要素 As New Dictionary(Of Short, T)

        Protected Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Short) As T
            Get
                Return 要素(index)
            End Get
        End Property

        Public Overridable Sub SetIndex(ByVal o As T, ByVal index As Short)
            要素(index) = o
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            Return 要素.First(Function(p) p.Value Is o).Key
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PictureBoxArray
        Inherits ControlArray(Of PictureBox)

        ''' <summary>
        ''' Only Click and DoubleClick are forwarded from the member picture boxes in this stub,
        ''' unlike the compatibility library's PictureBoxArray, which also raises other PictureBox
        ''' events such as MouseDown and Paint.
        ''' </summary>
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public Overrides Sub SetIndex(ByVal o As PictureBox, ByVal index As Short)
            MyBase.SetIndex(o, index)
            AddHandler o.Click, Sub(sender, e) RaiseEvent Click(sender, e)
            AddHandler o.DoubleClick, Sub(sender, e) RaiseEvent DoubleClick(sender, e)
        End Sub
    End Class

    Public Class LabelArray
        Inherits ControlArray(Of Label)

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace
