<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RenewablesListControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RenewablesListControl))
        Me.RenewablesToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorAddNewHeatItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorAddNewPowerItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.FlowLayoutPanel = New System.Windows.Forms.Panel()
        Me.RenewablesToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'RenewablesToolStrip
        '
        Me.RenewablesToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.BindingNavigatorAddNewHeatItem, Me.BindingNavigatorAddNewPowerItem, Me.BindingNavigatorDeleteItem, Me.ToolStripSeparator1})
        Me.RenewablesToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.RenewablesToolStrip.Name = "RenewablesToolStrip"
        Me.RenewablesToolStrip.Size = New System.Drawing.Size(799, 25)
        Me.RenewablesToolStrip.TabIndex = 2
        Me.RenewablesToolStrip.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(171, 22)
        Me.ToolStripLabel1.Text = "Renewables on-site production"
        '
        'BindingNavigatorAddNewHeatItem
        '
        Me.BindingNavigatorAddNewHeatItem.Image = CType(resources.GetObject("BindingNavigatorAddNewHeatItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewHeatItem.Name = "BindingNavigatorAddNewHeatItem"
        Me.BindingNavigatorAddNewHeatItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewHeatItem.Size = New System.Drawing.Size(116, 22)
        Me.BindingNavigatorAddNewHeatItem.Text = "Add Heat Source"
        '
        'BindingNavigatorAddNewPowerItem
        '
        Me.BindingNavigatorAddNewPowerItem.Image = CType(resources.GetObject("BindingNavigatorAddNewPowerItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewPowerItem.Name = "BindingNavigatorAddNewPowerItem"
        Me.BindingNavigatorAddNewPowerItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewPowerItem.Size = New System.Drawing.Size(124, 22)
        Me.BindingNavigatorAddNewPowerItem.Text = "Add Power Source"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(103, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete Current"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'FlowLayoutPanel
        '
        Me.FlowLayoutPanel.AutoScroll = True
        Me.FlowLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel.Location = New System.Drawing.Point(0, 25)
        Me.FlowLayoutPanel.Name = "FlowLayoutPanel"
        Me.FlowLayoutPanel.Size = New System.Drawing.Size(799, 332)
        Me.FlowLayoutPanel.TabIndex = 3
        '
        'RenewablesListControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FlowLayoutPanel)
        Me.Controls.Add(Me.RenewablesToolStrip)
        Me.Name = "RenewablesListControl"
        Me.Size = New System.Drawing.Size(799, 357)
        Me.RenewablesToolStrip.ResumeLayout(False)
        Me.RenewablesToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RenewablesToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorAddNewHeatItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorAddNewPowerItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents FlowLayoutPanel As Panel
End Class
