<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenericLoadHeatLossControl
    Inherits BaseUserControl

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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HeatLossFlowPanel = New AkWarmUI.FlowPanelControl
        Me.SuspendLayout()
        '
        'HeatLossFlowPanel
        '
        Me.HeatLossFlowPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeatLossFlowPanel.Location = New System.Drawing.Point(0, 0)
        Me.HeatLossFlowPanel.MinimumSize = New System.Drawing.Size(20, 20)
        Me.HeatLossFlowPanel.Name = "HeatLossFlowPanel"
        Me.HeatLossFlowPanel.Size = New System.Drawing.Size(200, 20)
        Me.HeatLossFlowPanel.TabIndex = 4
        '
        'GenericLoadHeatLossControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.HeatLossFlowPanel)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(200, 30)
        Me.Name = "GenericLoadHeatLossControl"
        Me.Size = New System.Drawing.Size(200, 30)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HeatLossFlowPanel As AkWarmUI.FlowPanelControl

End Class
