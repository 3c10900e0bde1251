<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaseUserControl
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
        Me.components = New System.ComponentModel.Container()
        Me.ToolTipHints = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrorProviderBase = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.HelpProviderBase = New System.Windows.Forms.HelpProvider()
        CType(Me.ErrorProviderBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTipHints
        '
        Me.ToolTipHints.ShowAlways = True
        '
        'ErrorProviderBase
        '
        Me.ErrorProviderBase.ContainerControl = Me
        '
        'HelpProviderBase
        '
        Me.HelpProviderBase.HelpNamespace = "https://help.example/documentation/"
        '
        'BaseUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "BaseUserControl"
        CType(Me.ErrorProviderBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents ToolTipHints As ToolTip
    Friend WithEvents ErrorProviderBase As ErrorProvider
    Protected Friend WithEvents HelpProviderBase As HelpProvider
End Class
