Imports System.ComponentModel
Imports AKWarmCalc
Imports System.Xml.Serialization

''' <summary>
''' Binding this control without naming a property binds MonthArray, which rebuilds the proxy and
''' rewires all thirteen boxes.
''' </summary>
<DefaultBindingProperty("MonthArray")>
Public Class MonthArrayControl

    ' Note that the following area of code is an ugly implementation aspect.

    Private WithEvents _layoutPanel As New TableLayoutPanel

    ''' <summary>
    ''' Replaced on every MonthArray assignment. It wraps the assigned array and does not copy it.
    ''' </summary>
    Private _datasource As BindableMonthArray

    ''' <summary>
    ''' The grid is built here in code. The designer file only sets the minimum size of 475 and the
    ''' starting height.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Format Main Layout Panel
        With Me._layoutPanel
            .Name = "TableLayoutPanel"
            .Dock = DockStyle.Top
            .AutoSize = True

            ' Column 0 holds the caption, columns 1 to 12 hold January to December, and column 13
            ' holds the total. ShowTotalsColumn assumes the total is the last column style.
            .ColumnCount = 14 'Months Plus Caption plus total
            .RowCount = 2 'Labels and Values
            ' ColumnStyles.Add
            ' In this case, we are assuming that the first column is absolute sized
            ' to hold the longest description we might receive, and the remaining columns
            ' will share the remainder of the space.
            .ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, CaptionWidth))
            ' CaptionWidth reads the backing field default of 50 here. VB field initializers have
            ' already run after MyBase.New.
            For Index = 1 To 13
                ' All thirteen columns get the same share, 100 / 14 or about 7.14 each. Because
                ' the shares are equal, the width left after the caption column is split evenly.
                .ColumnStyles.Add(New ColumnStyle(SizeType.Percent, CSng(100 / .ColumnCount)))
            Next

            ' RowStyles.Add
            ' For reasonableness, we are assuming that you won't use too many
            ' inputs - if you set RowCount to more than 20 then this loop
            ' will take a noticeable time to run
            For Index = 0 To .RowCount - 1
                ' Row 0 holds the month labels and row 1 holds the values. ShowMonthLabels changes
                ' RowStyles(0), so the label row must stay first.
                .RowStyles.Add(New RowStyle(SizeType.AutoSize))
            Next
        End With

        ' Add caption label and text-boxes vertically to layout panel
        Dim CaptionLabel As New Label
        With CaptionLabel
            .Name = "CaptionLabel"
            .Text = Me.Caption
            .AutoSize = True
            .Anchor = AnchorStyles.Left
            ' The caption goes in the value row, so cell (0, 0) stays empty and the caption lines
            ' up with the boxes.
            Me._layoutPanel.Controls.Add(CaptionLabel, 0, 1)
        End With


        ' Add Month Value Labels and  data entry textboxes horiztonally to layout panel
        For Index = 1 To 12
            Dim lbl As New Label
            With lbl
                .Name = "MonthLabel" & Index
                ' MonthAbbrev is indexed 1 to 12, the same as the columns. Index 0 is kept for the
                ' total.
                .Text = AkWarmCalc.MonthArray.MonthAbbrev(Index)
                .TextAlign = ContentAlignment.MiddleCenter
                .Dock = DockStyle.Top
                Me._layoutPanel.Controls.Add(lbl, Index, 0)
            End With

            Dim NumericTexbox As New NumericTextBox
            With NumericTexbox
                .Name = "MonthTextBox" & Index
                .Dock = DockStyle.Top
                ' These take the backing field defaults. Later changes reach every box through the
                ' property setters, which loop over the panel.
                .FormatString = Me.FormatString
                .AllowDecimal = Me.AllowDecimal
                .AllowNegative = Me.AllowNegative
                .AllowNull = Me.AllowNull
                ' The Tag is used as the binding member name, so it must match a proxy property,
                ' Val1 to Val12.
                .Tag = "Val" & Index
                ' With the default OnValidation update mode, a typed value reaches the proxy when
                ' the box validates. That in turn recalculates the total.
                AddHandler .Validated, AddressOf NumericTextBox_Validated
                Me._layoutPanel.Controls.Add(NumericTexbox, Index, 1)
            End With
        Next

        ' Add Total field on layout panelish to layout panel
        Dim TotalLabel As New Label
        With TotalLabel
            .Name = "TotalLabel"
            .Text = "Total"
            .TextAlign = ContentAlignment.MiddleCenter
            .Dock = DockStyle.Top
            Me._layoutPanel.Controls.Add(TotalLabel, 13, 0)
        End With

        Dim TotalTextbox As New NumericTextBox
        With TotalTextbox
            .Name = "TotalTextBox"
            .Dock = DockStyle.Top
            .FormatString = Me.FormatString
            .AllowDecimal = Me.AllowDecimal
            .AllowNegative = Me.AllowNegative
            .AllowNull = Me.AllowNull
            ' The total box is disabled and gets no Validated handler, so the user cannot write to
            ' index 0 through it.
            .Enabled = False
            ' This binds to Val0, which is array index 0 where the total is kept.
            .Tag = "Val0"
            Me._layoutPanel.Controls.Add(TotalTextbox, 13, 1)
        End With

        Me.Controls.Add(_layoutPanel)
        ' The control is sized to the panel's AutoSize height once the panel holds all its rows.
        UpdateControlHeight()

    End Sub

#Region "Private Methods"
    Private Sub MonthArrayControl_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        ' UpdateControlHeight sets Height, which raises Resize again. The inequality check in that
        ' method ends the loop on the second pass.
        UpdateControlHeight()
    End Sub

    Private Sub UpdateControlHeight()
        'resize control based on layout panel
        If Me._layoutPanel IsNot Nothing Then
            ' One pixel is added below the panel. For example, a 41 pixel panel gives a 42 pixel
            ' control, the designer's starting height.
            Dim target = Me._layoutPanel.Height + 1
            If Me.Height <> target Then
                Me.Height = target
            End If
        End If
    End Sub

    Private Sub NumericTextBox_Validated(sender As Object, e As EventArgs)
        ' Each box's Validated event triggers validation of the whole control.
        Me.Validate()
        ' The total follows the months.
        Dim total As Control = Me._layoutPanel.Controls("TotalTextBox")
        If total.DataBindings.Count > 0 Then total.DataBindings(0).ReadValue()
    End Sub

#End Region

#Region "Custom Control Properties"
    <System.ComponentModel.Browsable(False), System.ComponentModel.Bindable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property MonthArray As MonthArray
        Get
            ' Returns the same array that was assigned, with the edits already written into it.
            Return _datasource.BoundMonthArray
        End Get
        Set(value As MonthArray)

            ' The proxy constructor overwrites index 0 with the array's Total, so the caller's
            ' array changes as soon as it is assigned.
            _datasource = New BindableMonthArray(value)

            For Each ctrl In _layoutPanel.Controls
                If TypeOf (ctrl) Is NumericTextBox Then
                    With CType(ctrl, NumericTextBox)
                        ' Clear must come first, because a second binding on "Value" for the same
                        ' box raises an ArgumentException.
                        .DataBindings.Clear()
                        ' The total box is included, so index 0 is rebound too.
                        If value IsNot Nothing Then .DataBindings.Add("Value", _datasource, CType(.Tag, String))
                    End With
                End If
            Next

        End Set
    End Property

    Public Property ShowMonthLabels As Boolean
        Get
            Return Me._showMonthLabels
        End Get
        Set(ByVal value As Boolean)
            Me._showMonthLabels = value
            If Me.ShowMonthLabels = False Then
                ' An absolute row of height 0 hides the labels while keeping them in the panel.
                ' AutoSize in the other branch brings them back.
                Me._layoutPanel.RowStyles(0).Height = 0
                Me._layoutPanel.RowStyles(0).SizeType = SizeType.Absolute
                UpdateControlHeight()
            Else
                Me._layoutPanel.RowStyles(0).SizeType = SizeType.AutoSize
                UpdateControlHeight()
            End If

        End Set
    End Property

    Public Property ShowTotalsColumn As Boolean
        Get
            Return Me._ShowTotalsColumn
        End Get
        Set(ByVal value As Boolean)

            Me._ShowTotalsColumn = value
            ' This is the last column style, the total column, index 13.
            Dim columnIndexInt16 As Int16 = CType(Me._layoutPanel.ColumnStyles.Count - 1, Int16)
            If Me.ShowTotalsColumn = True Then
                ' The December column's size type and width are copied, so the total column
                ' returns to the same share as the month columns.
                Me._layoutPanel.ColumnStyles(columnIndexInt16).SizeType = Me._layoutPanel.ColumnStyles(columnIndexInt16 - 1).SizeType
                Me._layoutPanel.ColumnStyles(columnIndexInt16).Width = Me._layoutPanel.ColumnStyles(columnIndexInt16 - 1).Width
            Else
                ' An absolute width of 0 hides the column. The total box stays bound and keeps
                ' updating.
                Me._layoutPanel.ColumnStyles(columnIndexInt16).SizeType = SizeType.Absolute
                Me._layoutPanel.ColumnStyles(columnIndexInt16).Width = 0.0!
            End If

        End Set
    End Property


    Public Property CaptionWidth As Integer
        Get
            Return Me._captionWidth
        End Get
        Set(ByVal value As Integer)
            Me._captionWidth = value
            ' Column 0 is the absolute caption column added first in the constructor.
            Me._layoutPanel.ColumnStyles(0).Width = Me._captionWidth
        End Set
    End Property

    Public Property Caption As String
        Get
            Return Me._caption
        End Get
        Set(ByVal value As String)
            Me._caption = value
            Try
                ' The label is looked up by Name, so it must keep the name "CaptionLabel". Any
                ' exception is swallowed, which leaves only the field updated.
                Me._layoutPanel.Controls.Item("CaptionLabel").Text = Me._caption
            Catch ex As Exception
            End Try
        End Set
    End Property

    Public Property FormatString As String
        Get
            Return Me._formatString
        End Get
        Set(ByVal value As String)
            Me._formatString = value
            ' This also reaches the total box, so the total uses the same format as the months.
            For Each ctrl In _layoutPanel.Controls
                If TypeOf (ctrl) Is NumericTextBox Then
                    Dim numericTextBox As NumericTextBox = CType(ctrl, NumericTextBox)
                    numericTextBox.FormatString = value
                End If
            Next
        End Set
    End Property

    Public Property AllowDecimal As Boolean
        Get
            Return Me._allowDecimal
        End Get
        Set(ByVal value As Boolean)
            Me._allowDecimal = value
            For Each ctrl In _layoutPanel.Controls
                If TypeOf (ctrl) Is NumericTextBox Then
                    Dim numericTextBox As NumericTextBox = CType(ctrl, NumericTextBox)
                    numericTextBox.AllowDecimal = value
                End If
            Next
        End Set
    End Property

    Public Property AllowNegative As Boolean
        Get
            Return Me._allowNegative
        End Get
        Set(ByVal value As Boolean)
            Me._allowNegative = value
            For Each ctrl In _layoutPanel.Controls
                If TypeOf (ctrl) Is NumericTextBox Then
                    Dim numericTextBox As NumericTextBox = CType(ctrl, NumericTextBox)
                    numericTextBox.AllowNegative = value
                End If
            Next
        End Set
    End Property

    Public Property AllowNull As Boolean
        Get
            Return Me._allowNull
        End Get
        Set(ByVal value As Boolean)
            Me._allowNull = value
            For Each ctrl In _layoutPanel.Controls
                If TypeOf (ctrl) Is NumericTextBox Then
                    Dim numericTextBox As NumericTextBox = CType(ctrl, NumericTextBox)
                    numericTextBox.AllowNull = value
                End If
            Next
        End Set
    End Property


#Region "Backing Fields"
    ''' <summary>
    ''' These defaults are read in the constructor. They are also the state the grid is first built
    ''' with.
    ''' </summary>
    Private _showMonthLabels As Boolean = True
    Private _ShowTotalsColumn As Boolean = True
    Private _captionWidth As Integer = 50
    Private _caption As String = "Label:"
    Private _formatString As String = ""
    Private _allowDecimal As Boolean = True
    Private _allowNegative As Boolean = False
    Private _allowNull As Boolean = False
#End Region
#End Region

    'https://www.codeproject.com/Tips/117218/Improving-WinForms-Data-Binding
    'Alternative method for providing scope control over an object
    ' If you wish to provide user control over what properties are exposed
    ' in the designer's visualisation, then you can do this by re-creating
    ' the original class with attributes. However, there is a simpler way: 
    ' create a bindable proxy class that provides all the bits you want to
    ' expose. This technique is also useful when your runtime data class needs
    ' to expose events and properties that you don't want to show in the designer.

    ''' <summary>
    ''' Public properties to be exposed to the binding engine and designer.
    ''' </summary>
    ''' <remarks></remarks>
    Private Class BindableMonthArray
        Implements INotifyPropertyChanged

#Region "ProxyReplacementCode"
        'this code replaces Proxy.vb to prevent incorrect design-time value presetting
        Private _BoundMonthArray As MonthArray
        ''' <summary>
        ''' Raised only from the Val setters. UpdateTotal raises it through the Val0 setter.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Ties the data source to the designer props and raises events on updates
        ''' </summary>
        ''' <param name="MonthArray"></param>
        ''' <param name="AutoUpdateTotal">True updates the sum we are dealing with a database supplied 
        ''' total value that is independant of the constituent input parts. False does not update the total.
        ''' </param>
        ''' <remarks></remarks>
        Public Sub New(MonthArray As MonthArray, Optional ByVal AutoUpdateTotal As Boolean = True)

            ' The array is stored even when it is Nothing. The total is computed only when an
            ' array is present.
            BoundMonthArray = MonthArray
            ' This is assigned before UpdateTotal runs, so the constructor argument decides
            ' whether index 0 is overwritten.
            Me.UpdateTotalOnChange = AutoUpdateTotal

            If MonthArray IsNot Nothing Then
                Me.UpdateTotal()
            End If

        End Sub

        ''' <summary>
        ''' Underlying data class for the module to control
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property BoundMonthArray As MonthArray
            Get
                Return _BoundMonthArray
            End Get
            Set(value As MonthArray)
                _BoundMonthArray = value
            End Set
        End Property

        ''' <summary>
        ''' Notifies changes to the UI
        ''' </summary>
        ''' <param name="propertyName"></param>
        ''' <remarks></remarks>
        Private Sub NotifyPropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
#End Region

        ''' <summary>
        ''' Underlying data binding for proxy property Val0.
        ''' Applies an underlying getter and setter with an event raise on change
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()>
        Public Property Val0 As Double
            Get
                Return BoundMonthArray(0)
            End Get

            Set(value As Double)
                ' Val0 does not call UpdateTotal. A stored total set through this property stays
                ' until a month value changes.
                If Not BoundMonthArray(0) = value Then
                    BoundMonthArray(0) = value
                    NotifyPropertyChanged("Val0")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Underlying data binding for proxy property Val1.
        ''' Applies an underlying getter and setter with an event raise on change
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()>
        Public Property Val1 As Double
            Get
                Return BoundMonthArray(1)
            End Get

            Set(value As Double)
                ' Equal values are skipped, so setting the same number raises no event and does
                ' not recalculate. A NaN never compares equal, so it is always written.
                If Not BoundMonthArray(1) = value Then
                    BoundMonthArray(1) = value
                    NotifyPropertyChanged("Val1")
                    ' UpdateTotal writes index 0 through Val0, so a "Val0" change event is
                    ' raised when the total changes.
                    UpdateTotal()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Underlying data binding for proxy property Val2.
        ''' Applies an underlying getter and setter with an event raise on change
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()>
        Public Property Val2 As Double
            Get
                Return BoundMonthArray(2)
            End Get

            Set(value As Double)
                If Not BoundMonthArray(2) = value Then
                    BoundMonthArray(2) = value
                    NotifyPropertyChanged("Val2")
                    UpdateTotal()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Underlying data binding for proxy property Val3.
        ''' Applies an underlying getter and setter with an event raise on change
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()>
        Public Property Val3 As Double
            Get
                Return BoundMonthArray(3)
            End Get

            Set(value As Double)
                If Not BoundMonthArray(3) = value Then
                    BoundMonthArray(3) = value
                    NotifyPropertyChanged("Val3")
                    UpdateTotal()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Underlying data binding for proxy property Val4.
        ''' Applies an underlying getter and setter with an event raise on change
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()>
        Public Property Val4 As Double
            Get
                Return BoundMonthArray(4)
            End Get

            Set(value As Double)
                If Not BoundMonthArray(4) = value Then
                    BoundMonthArray(4) = value
                    NotifyPropertyChanged("Val4")
                    UpdateTotal()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Underlying data binding for proxy property Val5.
        ''' Applies an underlying getter and setter with an event raise on change
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()>
        Public Property Val5 As Double
            Get
                Return BoundMonthArray(5)
            End Get

            Set(value As Double)
                If Not BoundMonthArray(5) = value Then
                    BoundMonthArray(5) = value
                    NotifyPropertyChanged("Val5")
                    UpdateTotal()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Underlying data binding for proxy property Val6.
        ''' Applies an underlying getter and setter with an event raise on change
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()>
        Public Property Val6 As Double
            Get
                Return BoundMonthArray(6)
            End Get

            Set(value As Double)
                If Not BoundMonthArray(6) = value Then
                    BoundMonthArray(6) = value
                    NotifyPropertyChanged("Val6")
                    UpdateTotal()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Underlying data binding for proxy property Val7.
        ''' Applies an underlying getter and setter with an event raise on change
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()>
        Public Property Val7 As Double
            Get
                Return BoundMonthArray(7)
            End Get

            Set(value As Double)
                If Not BoundMonthArray(7) = value Then
                    BoundMonthArray(7) = value
                    NotifyPropertyChanged("Val7")
                    UpdateTotal()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Underlying data binding for proxy property Val8.
        ''' Applies an underlying getter and setter with an event raise on change
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()>
        Public Property Val8 As Double
            Get
                Return BoundMonthArray(8)
            End Get

            Set(value As Double)
                If Not BoundMonthArray(8) = value Then
                    BoundMonthArray(8) = value
                    NotifyPropertyChanged("Val8")
                    UpdateTotal()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Underlying data binding for proxy property Val9.
        ''' Applies an underlying getter and setter with an event raise on change
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()>
        Public Property Val9 As Double
            Get
                Return BoundMonthArray(9)
            End Get

            Set(value As Double)
                If Not BoundMonthArray(9) = value Then
                    BoundMonthArray(9) = value
                    NotifyPropertyChanged("Val9")
                    UpdateTotal()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Underlying data binding for proxy property Val10.
        ''' Applies an underlying getter and setter with an event raise on change
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()>
        Public Property Val10 As Double
            Get
                Return BoundMonthArray(10)
            End Get

            Set(value As Double)
                If Not BoundMonthArray(10) = value Then
                    BoundMonthArray(10) = value
                    NotifyPropertyChanged("Val10")
                    UpdateTotal()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Underlying data binding for proxy property Val11.
        ''' Applies an underlying getter and setter with an event raise on change
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()>
        Public Property Val11 As Double
            Get
                Return BoundMonthArray(11)
            End Get

            Set(value As Double)
                If Not BoundMonthArray(11) = value Then
                    BoundMonthArray(11) = value
                    NotifyPropertyChanged("Val11")
                    UpdateTotal()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Underlying data binding for proxy property Val12.
        ''' Applies an underlying getter and setter with an event raise on change
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()>
        Public Property Val12 As Double
            Get
                Return BoundMonthArray(12)
            End Get

            Set(value As Double)
                If Not BoundMonthArray(12) = value Then
                    BoundMonthArray(12) = value
                    NotifyPropertyChanged("Val12")
                    UpdateTotal()
                End If
            End Set
        End Property

#Region "Total Handlers"
        ''' <summary>
        ''' Determines whether the totals column is a sum of the row eleemtns or a separate number
        ''' though inputs recalculate bumpers and vice versa
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property UpdateTotalOnChange As Boolean = True

        ''' <summary>
        ''' Handles the auto-calculation of totals on data field change if required
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub UpdateTotal()
            ' When UpdateTotalOnChange is False, index 0 keeps whatever value it already held.
            If Me.UpdateTotalOnChange Then Val0 = BoundMonthArray.Total
        End Sub
#End Region
    End Class

End Class
