' Stand-in for the Infragistics library (Infragistics.Win.UltraWinTree): a TreeView of keyed nodes with check states.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinTree

    Public Enum NodeStyle
        [Default] = 0
        CheckBox = 1
        CheckBoxTriState = 2
        OptionButton = 3
        Standard = 4
    End Enum

    Public Enum CellClickAction
        [Default] = 0
        ActivateCell
        EditCell
        SelectNodeOnly
    End Enum

    ''' <summary>Settings for the nodes of a tree.</summary>
    Public Class Override
        Public Property NodeStyle As NodeStyle
        Public Property LabelEdit As DefaultableBoolean
        Public Property AllowDelete As DefaultableBoolean
        Public Property CellClickAction As CellClickAction
        Public Property NodeAppearance As Appearance
        Public Property SelectedNodeAppearance As Appearance
        Public Property ActiveNodeAppearance As Appearance
    End Class

    Public Class UltraTreeColumnSet
        Public ReadOnly Property CellAppearance As New Appearance
    End Class

    Public Class UltraTreeNode
        Inherits TreeNode

        Public Sub New()
        End Sub

        Public Sub New(key As String, text As String)
            MyBase.New(text)
            Name = key
        End Sub

        Public Property Key As String
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property

        Public Property CheckedState As CheckState
            Get
                Return If(Checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = (value <> CheckState.Unchecked)
            End Set
        End Property

        Public ReadOnly Property Override As New Override

        ''' <summary>The columns the node shows, with its cells' appearance.</summary>
        Public ReadOnly Property DisplayColumnSetResolved As New UltraTreeColumnSet

        Public Shadows ReadOnly Property Nodes As TreeNodesCollection
            Get
                Return New TreeNodesCollection(MyBase.Nodes)
            End Get
        End Property

        Public Shadows ReadOnly Property Parent As UltraTreeNode
            Get
                Return TryCast(MyBase.Parent, UltraTreeNode)
            End Get
        End Property
    End Class

    ''' <summary>The nodes of a tree or of a node, as UltraTreeNodes.</summary>
    Public Class TreeNodesCollection
        Implements IEnumerable

        Private ReadOnly _nodes As TreeNodeCollection

        Friend Sub New(nodes As TreeNodeCollection)
            _nodes = nodes
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _nodes.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraTreeNode
            Get
                Return DirectCast(_nodes(index), UltraTreeNode)
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraTreeNode
            Get
                Dim n As TreeNode = _nodes(key)
                If n Is Nothing Then Throw New KeyNotFoundException("Key not found: " & key)
                Return DirectCast(n, UltraTreeNode)
            End Get
        End Property

        Public Function Exists(key As String) As Boolean
            Return _nodes.ContainsKey(key)
        End Function

        Public Function Add(node As UltraTreeNode) As UltraTreeNode
            _nodes.Add(node)
            Return node
        End Function

        Public Function Add(key As String, text As String) As UltraTreeNode
            Return Add(New UltraTreeNode(key, text))
        End Function

        Public Function Add(key As String) As UltraTreeNode
            Return Add(New UltraTreeNode(key, key))
        End Function

        Public Sub Remove(node As UltraTreeNode)
            _nodes.Remove(node)
        End Sub

        Public Sub Clear()
            _nodes.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _nodes.GetEnumerator()
        End Function
    End Class

    Public Class SelectEventArgs
        Inherits EventArgs

        Public Sub New(node As UltraTreeNode)
            Dim list As New List(Of UltraTreeNode)
            If node IsNot Nothing Then list.Add(node)
            NewSelections = list
        End Sub

        Public ReadOnly Property NewSelections As IList(Of UltraTreeNode)
    End Class

    Public Class BeforeCheckEventArgs
        Inherits CancelEventArgs

        Public Sub New(node As UltraTreeNode, newValue As CheckState)
            TreeNode = node
            Me.NewValue = newValue
        End Sub

        Public ReadOnly Property TreeNode As UltraTreeNode
        Public ReadOnly Property NewValue As CheckState
    End Class

    Public Delegate Sub AfterNodeSelectEventHandler(sender As Object, e As SelectEventArgs)
    Public Delegate Sub BeforeCheckEventHandler(sender As Object, e As BeforeCheckEventArgs)

    ''' <summary>A TreeView of UltraTreeNodes; check boxes show when Override.NodeStyle asks for them.</summary>
    Public Class UltraTree
        Inherits TreeView
        Implements ISupportInitialize

        Private _override As New Override

        Public Shadows Event AfterSelect As AfterNodeSelectEventHandler
        Public Shadows Event BeforeCheck As BeforeCheckEventHandler

        Public Property Appearance As Appearance

        Public Property Override As Override
            Get
                Return _override
            End Get
            Set(value As Override)
                _override = If(value, New Override)
                CheckBoxes = (_override.NodeStyle = NodeStyle.CheckBox OrElse _override.NodeStyle = NodeStyle.CheckBoxTriState)
                LabelEdit = (_override.LabelEdit = DefaultableBoolean.True)
            End Set
        End Property

        Public Shadows ReadOnly Property Nodes As TreeNodesCollection
            Get
                Return New TreeNodesCollection(MyBase.Nodes)
            End Get
        End Property

        Public Property ActiveNode As UltraTreeNode
            Get
                Return TryCast(SelectedNode, UltraTreeNode)
            End Get
            Set(value As UltraTreeNode)
                SelectedNode = value
            End Set
        End Property

        Public Function GetNodeByKey(key As String) As UltraTreeNode
            Dim found As TreeNode() = MyBase.Nodes.Find(key, True)
            Return If(found.Length = 0, Nothing, TryCast(found(0), UltraTreeNode))
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnAfterSelect(e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            RaiseEvent AfterSelect(Me, New SelectEventArgs(TryCast(e.Node, UltraTreeNode)))
        End Sub

        Protected Overrides Sub OnBeforeCheck(e As TreeViewCancelEventArgs)
            MyBase.OnBeforeCheck(e)
            Dim node As UltraTreeNode = TryCast(e.Node, UltraTreeNode)
            If node Is Nothing OrElse e.Cancel Then Return
            Dim args As New BeforeCheckEventArgs(node, If(node.Checked, CheckState.Unchecked, CheckState.Checked))
            RaiseEvent BeforeCheck(Me, args)
            e.Cancel = args.Cancel
        End Sub
    End Class

End Namespace
