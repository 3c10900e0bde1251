''' <summary>
''' A combo-box-like control: a read-only text and a drop button that opens a panel holding the
''' DropDownContent control under it. DockSide says which edge the panel lines up with.
''' </summary>
Public Class DropDownControl
    Inherits UserControl

    Public Enum eDockSide
        Left
        Right
    End Enum

    Public Property DockSide As eDockSide = eDockSide.Left

    Protected WithEvents TextBoxDisplay As New TextBox With {.ReadOnly = True, .Dock = DockStyle.Fill, .BackColor = SystemColors.Window}
    Protected WithEvents ButtonDrop As New Button With {.Text = "▼", .Dock = DockStyle.Right, .Width = 20, .FlatStyle = FlatStyle.System, .TabStop = False}
    Private ReadOnly _Popup As New ToolStripDropDown With {.AutoClose = True, .Padding = Padding.Empty}
    Private _Host As ToolStripControlHost

    Public Sub New()
        Controls.Add(TextBoxDisplay)
        Controls.Add(ButtonDrop)
        Height = TextBoxDisplay.PreferredHeight
    End Sub

    ''' <summary>The control shown in the drop-down panel.</summary>
    Protected Property DropDownContent As Control
        Get
            Return If(_Host Is Nothing, Nothing, _Host.Control)
        End Get
        Set(value As Control)
            _Popup.Items.Clear()
            _Host = New ToolStripControlHost(value) With {.AutoSize = False, .ControlAlign = ContentAlignment.TopLeft, .Margin = Padding.Empty, .Padding = Padding.Empty}
            _Popup.Items.Add(_Host)
        End Set
    End Property

    Public Sub ShowDropDown()
        If _Host Is Nothing Then Return
        _Host.Size = New Size(Math.Max(Width, 300), 250)
        Dim x = If(DockSide = eDockSide.Left, 0, Width - _Host.Width)
        _Popup.Show(Me, New Point(x, Height))
        _Host.Control.Focus()
    End Sub

    Public Sub CloseDropDown()
        _Popup.Close()
    End Sub

    Private Sub ButtonDrop_Click(sender As Object, e As EventArgs) Handles ButtonDrop.Click, TextBoxDisplay.Click
        If Enabled Then ShowDropDown()
    End Sub

    Protected Overrides Sub OnBackColorChanged(e As EventArgs)
        MyBase.OnBackColorChanged(e)
        TextBoxDisplay.BackColor = BackColor
    End Sub
End Class

''' <summary>
''' A DropDownControl whose panel is a tree. Group nodes open; picking a node with a Tag makes the
''' Tag the Value (an ID) and shows the node's text.
''' </summary>
Public Class DropDownTreeControl
    Inherits DropDownControl

    ''' <summary>Raised whenever Value changes.</summary>
    Public Event Value_Changed()
    ''' <summary>Raised after Value_Changed when the user picked the node.</summary>
    Public Event User_Changed_Value()

    Public ReadOnly Property TreeViewSelector As New TreeView With {.HideSelection = False, .ShowNodeToolTips = True, .BorderStyle = BorderStyle.None}

    Private _Value As Object

    Public Sub New()
        DropDownContent = TreeViewSelector
        AddHandler TreeViewSelector.NodeMouseClick, AddressOf Node_Picked
        AddHandler TreeViewSelector.KeyDown, AddressOf Tree_KeyDown
    End Sub

    <System.ComponentModel.Bindable(True)>
    Public Property Value As Object
        Get
            Return _Value
        End Get
        Set(value As Object)
            _Value = value
            Dim node = FindNode(TreeViewSelector.Nodes, value)
            TextBoxDisplay.Text = If(node Is Nothing, If(value Is Nothing OrElse TypeOf value Is DBNull, "", TextBoxDisplay.Text), node.Text)
            If node IsNot Nothing Then TreeViewSelector.SelectedNode = node
            RaiseEvent Value_Changed()
        End Set
    End Property

    Private Shared Function FindNode(nodes As TreeNodeCollection, value As Object) As TreeNode
        If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
        For Each n As TreeNode In nodes
            If n.Tag IsNot Nothing AndAlso n.Nodes.Count = 0 AndAlso Plain(n.Tag).ToString = Plain(value).ToString Then Return n
            Dim found = FindNode(n.Nodes, value)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>An enum tag stands for its number.</summary>
    Private Shared Function Plain(value As Object) As Object
        If TypeOf value Is [Enum] Then Return Convert.ChangeType(value, [Enum].GetUnderlyingType(value.GetType))
        Return value
    End Function

    Private Sub Pick(node As TreeNode)
        If node Is Nothing OrElse node.Nodes.Count > 0 OrElse node.Tag Is Nothing Then Return
        CloseDropDown()
        Value = Plain(node.Tag)
        RaiseEvent User_Changed_Value()
    End Sub

    Private Sub Node_Picked(sender As Object, e As TreeNodeMouseClickEventArgs)
        Pick(e.Node)
    End Sub

    Private Sub Tree_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then Pick(TreeViewSelector.SelectedNode)
    End Sub

    ''' <summary>The shown text follows the tree once it is filled after Value was set.</summary>
    Protected Overrides Sub OnLayout(e As LayoutEventArgs)
        MyBase.OnLayout(e)
        If TreeViewSelector Is Nothing Then Return ' laid out while the base control is built
        Dim node = FindNode(TreeViewSelector.Nodes, _Value)
        If node IsNot Nothing Then TextBoxDisplay.Text = node.Text
    End Sub
End Class
