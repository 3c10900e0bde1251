''' <summary>
''' One entry in the report list, showing a report's title, description and section grid, with
''' highlight colours when selected. Setting Report fills the labels, sizes the grid and the element
''' to fit the rows, and resets the entry to unselected. Focus entering the entry, or a click on a
''' label or grid cell, raises ReportSelected only while the entry is unselected. The listening list
''' then sets IsSelected, which applies the colours.
''' </summary>
Public Class ReportListElementControl

    Private _Report As AkWarmReport
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Property Report() As AkWarmReport
        Get
            Return _Report
        End Get
        Set(ByVal value As AkWarmReport)
            _Report = value
            Me.LabelReportTitle.Text = _Report.Title
            Me.LabelReportDescription.Text = _Report.Description
            With Me.DataGridViewReportSections
                .DataSource = _Report.ReportSections
                ' Fits every row plus 3 px, so 4 rows of 22 px give 91. The element then ends 2 px
                ' below the grid.
                .Height = (.RowCount * .RowTemplate.Height) + 3
            End With
            Me.Height = Me.DataGridViewReportSections.Bottom + 2
            ' Sets the field directly and forces the highlight off, because the IsSelected setter
            ' skips SetHighlight when the value is unchanged.
            _IsSelected = False
            SetHighlight(False)
        End Set
    End Property
    Event ReportSelected(ByVal whichReport As AkWarmReport, ByVal appendSelection As Boolean)

    Public Sub New(ByVal SourceReport As AkWarmReport)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Report = SourceReport

    End Sub

    Private _IsSelected As Boolean = False
    Public Property IsSelected() As Boolean
        Get
            Return _IsSelected
        End Get
        Set(ByVal value As Boolean)
            ' Only a change repaints; assigning the current value does nothing.
            If _IsSelected <> value Then
                SetHighlight(value)
                _IsSelected = value
            End If
        End Set
    End Property

    Private Sub SetHighlight(ByVal makeHighlighted As Boolean)
        Try
            If makeHighlighted Then
                Me.BackColor = SystemColors.Highlight
                Me.ForeColor = SystemColors.HighlightText
                With Me.DataGridViewReportSections
                    .BackgroundColor = SystemColors.Highlight
                    With .DefaultCellStyle
                        .BackColor = SystemColors.Highlight
                        .ForeColor = SystemColors.HighlightText
                        .SelectionBackColor = SystemColors.Highlight
                        .SelectionForeColor = SystemColors.HighlightText
                    End With
                End With
            Else
                ' Unselected colours follow the parent. During construction no parent exists yet,
                ' so SystemColors.Control is used.
                If Me.Parent IsNot Nothing Then
                    Me.BackColor = Me.Parent.BackColor
                Else
                    Me.BackColor = SystemColors.Control
                End If
                Me.ForeColor = SystemColors.ControlText
                With Me.DataGridViewReportSections
                    ' The grid and its selection colours match the element, so selected cells show
                    ' no separate highlight.
                    .BackgroundColor = Me.BackColor
                    With .DefaultCellStyle
                        .BackColor = Me.BackColor
                        .ForeColor = Me.ForeColor
                        .SelectionBackColor = Me.BackColor
                        .SelectionForeColor = Me.ForeColor
                    End With
                End With

            End If
        Catch ex As Exception
            ' Don't really care
        End Try
    End Sub

    Private Sub MakeSelected()
        ' Raised only while unselected, so repeated clicks on a selected entry raise nothing.
        ' appendSelection is always False.
        If Me.IsSelected = False Then
            RaiseEvent ReportSelected(Me.Report, False)
        End If
    End Sub

    Private Sub ReportListElementControl_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        MakeSelected()
    End Sub

    Private Sub LabelReportDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelReportDescription.Click
        MakeSelected()
    End Sub

    Private Sub LabelReportTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelReportTitle.Click
        MakeSelected()
    End Sub

    Private Sub DataGridViewReportSections_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewReportSections.CellClick
        MakeSelected()
    End Sub

End Class
