<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShellComponentsListControl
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PanelShellComponentsList = New System.Windows.Forms.Panel
        Me.ButtonAddNewShellComponent = New System.Windows.Forms.Button
        Me.ButtonAddGarage = New System.Windows.Forms.Button
        Me.ButtonDeleteComponent = New System.Windows.Forms.Button
        Me.DataGridViewShellComponentsByCategory = New System.Windows.Forms.DataGridView
        Me.PanelShellInputs = New System.Windows.Forms.Panel
        Me.ImprovementInputsControlShellComponent = New AkWarmUI.ImprovementInputsControl
        Me.BindingToShellComponents = New System.Windows.Forms.BindingSource(Me.components)
        Me.PanelShellComponentsListPlaceholder = New System.Windows.Forms.Panel
        Me.ColumnID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HasImprovement = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnCategory = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnComponentType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnComponentName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnRValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnArea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PanelShellComponentsList.SuspendLayout()
        CType(Me.DataGridViewShellComponentsByCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingToShellComponents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelShellComponentsList
        '
        Me.PanelShellComponentsList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelShellComponentsList.CausesValidation = False
        Me.PanelShellComponentsList.Controls.Add(Me.ButtonAddNewShellComponent)
        Me.PanelShellComponentsList.Controls.Add(Me.ButtonAddGarage)
        Me.PanelShellComponentsList.Controls.Add(Me.ButtonDeleteComponent)
        Me.PanelShellComponentsList.Controls.Add(Me.DataGridViewShellComponentsByCategory)
        Me.PanelShellComponentsList.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderBase.SetHelpKeyword(Me.PanelShellComponentsList, "shell-component-summary")
        Me.HelpProviderBase.SetHelpNavigator(Me.PanelShellComponentsList, System.Windows.Forms.HelpNavigator.Topic)
        Me.PanelShellComponentsList.Location = New System.Drawing.Point(0, 0)
        Me.PanelShellComponentsList.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelShellComponentsList.Name = "PanelShellComponentsList"
        Me.HelpProviderBase.SetShowHelp(Me.PanelShellComponentsList, True)
        Me.PanelShellComponentsList.Size = New System.Drawing.Size(534, 402)
        Me.PanelShellComponentsList.TabIndex = 214
        '
        'ButtonAddNewShellComponent
        '
        Me.ButtonAddNewShellComponent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddNewShellComponent.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderBase.SetHelpKeyword(Me.ButtonAddNewShellComponent, "shell-component-summary")
        Me.HelpProviderBase.SetHelpNavigator(Me.ButtonAddNewShellComponent, System.Windows.Forms.HelpNavigator.Topic)
        Me.ButtonAddNewShellComponent.Location = New System.Drawing.Point(0, 362)
        Me.ButtonAddNewShellComponent.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonAddNewShellComponent.Name = "ButtonAddNewShellComponent"
        Me.HelpProviderBase.SetShowHelp(Me.ButtonAddNewShellComponent, True)
        Me.ButtonAddNewShellComponent.Size = New System.Drawing.Size(149, 36)
        Me.ButtonAddNewShellComponent.TabIndex = 1
        Me.ButtonAddNewShellComponent.Text = "Add &Component..."
        Me.ButtonAddNewShellComponent.UseVisualStyleBackColor = True
        '
        'ButtonAddGarage
        '
        Me.ButtonAddGarage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddGarage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderBase.SetHelpKeyword(Me.ButtonAddGarage, "shell-component-summary")
        Me.HelpProviderBase.SetHelpNavigator(Me.ButtonAddGarage, System.Windows.Forms.HelpNavigator.Topic)
        Me.ButtonAddGarage.Location = New System.Drawing.Point(157, 362)
        Me.ButtonAddGarage.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonAddGarage.Name = "ButtonAddGarage"
        Me.HelpProviderBase.SetShowHelp(Me.ButtonAddGarage, True)
        Me.ButtonAddGarage.Size = New System.Drawing.Size(117, 36)
        Me.ButtonAddGarage.TabIndex = 2
        Me.ButtonAddGarage.Text = "Add &Garage..."
        Me.ButtonAddGarage.UseVisualStyleBackColor = True
        '
        'ButtonDeleteComponent
        '
        Me.ButtonDeleteComponent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDeleteComponent.CausesValidation = False
        Me.ButtonDeleteComponent.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderBase.SetHelpKeyword(Me.ButtonDeleteComponent, "shell-component-summary")
        Me.HelpProviderBase.SetHelpNavigator(Me.ButtonDeleteComponent, System.Windows.Forms.HelpNavigator.Topic)
        Me.ButtonDeleteComponent.Location = New System.Drawing.Point(392, 362)
        Me.ButtonDeleteComponent.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonDeleteComponent.Name = "ButtonDeleteComponent"
        Me.HelpProviderBase.SetShowHelp(Me.ButtonDeleteComponent, True)
        Me.ButtonDeleteComponent.Size = New System.Drawing.Size(141, 36)
        Me.ButtonDeleteComponent.TabIndex = 3
        Me.ButtonDeleteComponent.Text = "Delete Component"
        Me.ButtonDeleteComponent.UseVisualStyleBackColor = True
        Me.ButtonDeleteComponent.Visible = False
        '
        'DataGridViewShellComponentsByCategory
        '
        Me.DataGridViewShellComponentsByCategory.AllowUserToAddRows = False
        Me.DataGridViewShellComponentsByCategory.AllowUserToDeleteRows = False
        Me.DataGridViewShellComponentsByCategory.AllowUserToResizeColumns = False
        Me.DataGridViewShellComponentsByCategory.AllowUserToResizeRows = False
        Me.DataGridViewShellComponentsByCategory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewShellComponentsByCategory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewShellComponentsByCategory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnID, Me.HasImprovement, Me.ColumnCategory, Me.ColumnComponentType, Me.ColumnComponentName, Me.ColumnRValue, Me.ColumnArea})
        Me.HelpProviderBase.SetHelpKeyword(Me.DataGridViewShellComponentsByCategory, "shell-component-summary")
        Me.HelpProviderBase.SetHelpNavigator(Me.DataGridViewShellComponentsByCategory, System.Windows.Forms.HelpNavigator.Topic)
        Me.DataGridViewShellComponentsByCategory.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewShellComponentsByCategory.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridViewShellComponentsByCategory.MultiSelect = False
        Me.DataGridViewShellComponentsByCategory.Name = "DataGridViewShellComponentsByCategory"
        Me.DataGridViewShellComponentsByCategory.ReadOnly = True
        Me.DataGridViewShellComponentsByCategory.RowHeadersVisible = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewShellComponentsByCategory.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewShellComponentsByCategory.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewShellComponentsByCategory.RowTemplate.Height = 24
        Me.DataGridViewShellComponentsByCategory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HelpProviderBase.SetShowHelp(Me.DataGridViewShellComponentsByCategory, True)
        Me.DataGridViewShellComponentsByCategory.Size = New System.Drawing.Size(534, 353)
        Me.DataGridViewShellComponentsByCategory.TabIndex = 0
        '
        'PanelShellInputs
        '
        Me.PanelShellInputs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelShellInputs.AutoScroll = True
        Me.PanelShellInputs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderBase.SetHelpKeyword(Me.PanelShellInputs, "shell-component-summary")
        Me.HelpProviderBase.SetHelpNavigator(Me.PanelShellInputs, System.Windows.Forms.HelpNavigator.Topic)
        Me.PanelShellInputs.Location = New System.Drawing.Point(541, 0)
        Me.PanelShellInputs.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelShellInputs.Name = "PanelShellInputs"
        Me.HelpProviderBase.SetShowHelp(Me.PanelShellInputs, True)
        Me.PanelShellInputs.Size = New System.Drawing.Size(503, 626)
        Me.PanelShellInputs.TabIndex = 215
        '
        'ImprovementInputsControlShellComponent
        '
        Me.ImprovementInputsControlShellComponent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImprovementInputsControlShellComponent.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ImprovementInputsControlShellComponent.BoilerplateCategory = "None"
        Me.ImprovementInputsControlShellComponent.DataBindings.Add(New System.Windows.Forms.Binding("ImprovementInputs", Me.BindingToShellComponents, "ShellImprovement", True))
        Me.ImprovementInputsControlShellComponent.Datasource = Nothing
        Me.ImprovementInputsControlShellComponent.DisplayMember = ""
        Me.ImprovementInputsControlShellComponent.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProviderBase.SetHelpKeyword(Me.ImprovementInputsControlShellComponent, "shell-component-summary")
        Me.HelpProviderBase.SetHelpNavigator(Me.ImprovementInputsControlShellComponent, System.Windows.Forms.HelpNavigator.Topic)
        Me.ImprovementInputsControlShellComponent.LibraryCostsProvider = Nothing
        Me.ImprovementInputsControlShellComponent.Location = New System.Drawing.Point(-1, 410)
        Me.ImprovementInputsControlShellComponent.LocationProvider = Nothing
        Me.ImprovementInputsControlShellComponent.Margin = New System.Windows.Forms.Padding(4)
        Me.ImprovementInputsControlShellComponent.MinimumSize = New System.Drawing.Size(299, 140)
        Me.ImprovementInputsControlShellComponent.Name = "ImprovementInputsControlShellComponent"
        Me.ImprovementInputsControlShellComponent.SelectedIndex = -1
        Me.HelpProviderBase.SetShowHelp(Me.ImprovementInputsControlShellComponent, True)
        Me.ImprovementInputsControlShellComponent.Size = New System.Drawing.Size(534, 216)
        Me.ImprovementInputsControlShellComponent.TabIndex = 216
        Me.ImprovementInputsControlShellComponent.ValueMember = ""
        '
        'BindingToShellComponents
        '
        Me.BindingToShellComponents.DataSource = GetType(AkWarmCalc.ShellComponentList)
        '
        'PanelShellComponentsListPlaceholder
        '
        Me.PanelShellComponentsListPlaceholder.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProviderBase.SetHelpKeyword(Me.PanelShellComponentsListPlaceholder, "shell-component-summary")
        Me.HelpProviderBase.SetHelpNavigator(Me.PanelShellComponentsListPlaceholder, System.Windows.Forms.HelpNavigator.Topic)
        Me.PanelShellComponentsListPlaceholder.Location = New System.Drawing.Point(0, 0)
        Me.PanelShellComponentsListPlaceholder.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelShellComponentsListPlaceholder.Name = "PanelShellComponentsListPlaceholder"
        Me.HelpProviderBase.SetShowHelp(Me.PanelShellComponentsListPlaceholder, True)
        Me.PanelShellComponentsListPlaceholder.Size = New System.Drawing.Size(534, 402)
        Me.PanelShellComponentsListPlaceholder.TabIndex = 217
        '
        'ColumnID
        '
        Me.ColumnID.HeaderText = "ID"
        Me.ColumnID.Name = "ColumnID"
        Me.ColumnID.ReadOnly = True
        Me.ColumnID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnID.Visible = False
        Me.ColumnID.Width = 27
        '
        'HasImprovement
        '
        Me.HasImprovement.HeaderText = ""
        Me.HasImprovement.Name = "HasImprovement"
        Me.HasImprovement.ReadOnly = True
        Me.HasImprovement.Width = 19
        '
        'ColumnCategory
        '
        Me.ColumnCategory.HeaderText = "Category"
        Me.ColumnCategory.Name = "ColumnCategory"
        Me.ColumnCategory.ReadOnly = True
        Me.ColumnCategory.Visible = False
        Me.ColumnCategory.Width = 88
        '
        'ColumnComponentType
        '
        Me.ColumnComponentType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnComponentType.HeaderText = "Component Type"
        Me.ColumnComponentType.Name = "ColumnComponentType"
        Me.ColumnComponentType.ReadOnly = True
        Me.ColumnComponentType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnComponentName
        '
        Me.ColumnComponentName.HeaderText = "Name"
        Me.ColumnComponentName.Name = "ColumnComponentName"
        Me.ColumnComponentName.ReadOnly = True
        Me.ColumnComponentName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnComponentName.Width = 46
        '
        'ColumnRValue
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N1"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.ColumnRValue.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColumnRValue.HeaderText = "R-Value"
        Me.ColumnRValue.Name = "ColumnRValue"
        Me.ColumnRValue.ReadOnly = True
        Me.ColumnRValue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnRValue.Width = 60
        '
        'ColumnArea
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.ColumnArea.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColumnArea.HeaderText = "Area"
        Me.ColumnArea.Name = "ColumnArea"
        Me.ColumnArea.ReadOnly = True
        Me.ColumnArea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnArea.Width = 41
        '
        'ShellComponentsListControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelShellComponentsList)
        Me.Controls.Add(Me.ImprovementInputsControlShellComponent)
        Me.Controls.Add(Me.PanelShellComponentsListPlaceholder)
        Me.Controls.Add(Me.PanelShellInputs)
        Me.DefaultHelpTopic = "shell-component-summary"
        Me.MinimumSize = New System.Drawing.Size(934, 379)
        Me.Name = "ShellComponentsListControl"
        Me.Size = New System.Drawing.Size(1044, 626)
        Me.PanelShellComponentsList.ResumeLayout(False)
        Me.DataGridViewShellComponentsByCategory.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        CType(Me.DataGridViewShellComponentsByCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingToShellComponents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelShellComponentsList As System.Windows.Forms.Panel
    Friend WithEvents ButtonAddNewShellComponent As System.Windows.Forms.Button
    Friend WithEvents ButtonAddGarage As System.Windows.Forms.Button
    Friend WithEvents ButtonDeleteComponent As System.Windows.Forms.Button
    Friend WithEvents DataGridViewShellComponentsByCategory As System.Windows.Forms.DataGridView
    Friend WithEvents PanelShellInputs As System.Windows.Forms.Panel
    Friend WithEvents ImprovementInputsControlShellComponent As AkWarmUI.ImprovementInputsControl
    Friend WithEvents PanelShellComponentsListPlaceholder As System.Windows.Forms.Panel
    Friend WithEvents BindingToShellComponents As System.Windows.Forms.BindingSource
    Friend WithEvents ColumnID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasImprovement As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnComponentType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnComponentName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnRValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnArea As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
