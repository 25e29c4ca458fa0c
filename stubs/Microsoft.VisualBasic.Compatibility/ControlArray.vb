' Stand-in for the parts of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6)
' that the forms use, which cannot be had here: control arrays.

''' <summary>
''' A VB6 control array: controls put in by SetIndex under a Short index, each of whose Click
''' events is raised again by the array with the control as sender.
''' </summary>
Public Class ControlArray(Of T As System.Windows.Forms.Control)
    Inherits System.ComponentModel.Component
    Implements System.ComponentModel.ISupportInitialize

    Private ReadOnly Controls As New System.Collections.Generic.Dictionary(Of Short, T)

    Public Event Click As System.EventHandler

    Public Sub New()
    End Sub

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        Container.Add(Me)
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    Public Sub SetIndex(ByVal Control As T, ByVal Index As Short)
        Controls(Index) = Control
        AddHandler Control.Click, AddressOf Control_Click
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Short) As T
        Get
            Return Controls(Index)
        End Get
    End Property

    Private Sub Control_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent Click(sender, e)
    End Sub
End Class

Public Class ButtonArray
    Inherits ControlArray(Of System.Windows.Forms.Button)

    Public Sub New()
    End Sub

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyBase.New(Container)
    End Sub
End Class

Public Class TextBoxArray
    Inherits ControlArray(Of System.Windows.Forms.TextBox)

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyBase.New(Container)
    End Sub
End Class

Public Class LabelArray
    Inherits ControlArray(Of System.Windows.Forms.Label)

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyBase.New(Container)
    End Sub
End Class

Public Class GroupBoxArray
    Inherits ControlArray(Of System.Windows.Forms.GroupBox)

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyBase.New(Container)
    End Sub
End Class
