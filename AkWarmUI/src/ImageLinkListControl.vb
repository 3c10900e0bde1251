' Shows an ImageLinkList as a vertical stack of ImageLinkControl editors in FlowLayoutPanel, one
' editor per link, in list order. Assigning ImageLinkList rebuilds every editor through LoadItems.
' The add and delete buttons change the list and the panel together, so panel index i matches list
' index i. The toolbar label is refreshed with the list count after each change, and the current
' item is the editor that holds focus.
Option Strict On
Option Explicit On

Imports AkWarmCalc

Public Class ImageLinkListControl

    Private _ImageLinkList As New ImageLinkList
    ''' <summary>
    ''' Stored only; each ImageLinkControl receives it when created, so changing it does not affect
    ''' editors already shown.
    ''' </summary>
    Private _AvailableAttachmentTypes As ImageLink.AttachmentTypes() = Nothing
#Region " Properties "

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property ImageLinkList() As ImageLinkList
        Get
            Return _ImageLinkList
        End Get
        Set(ByVal value As ImageLinkList)
            _ImageLinkList = value
            ' Updates the count label, then rebuilds every editor and focuses the first one.
            ReCalcNumberOfImages()
            LoadItems(0)
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Property AvailableAttachmentTypes() As ImageLink.AttachmentTypes()
        Get
            Return _AvailableAttachmentTypes
        End Get
        Set(ByVal value As ImageLink.AttachmentTypes())
            _AvailableAttachmentTypes = value
        End Set
    End Property
#End Region

    Private Sub ReCalcNumberOfImages()
        NumImagesToolStripLabel.Text = ImageLinkList.Count.ToString
    End Sub

    ''' <summary>
    ''' The panel is hidden while it is refilled and shown again before SelectItem, which scrolls to
    ''' and focuses a child.
    ''' </summary>
    Private Sub LoadItems(Optional ByVal SelectItemIx As Integer = 0)
        If ImageLinkList Is Nothing Then Exit Sub
        ClearItems()
        FlowLayoutPanel.Visible = False
        For Each lnk As ImageLink In ImageLinkList
            AddNewItem(lnk, Me.AvailableAttachmentTypes)
        Next
        FlowLayoutPanel.Visible = True
        SelectItem(SelectItemIx)
        ReCalcNumberOfImages()
    End Sub


    Private Sub AddNewItem(ByVal lnk As ImageLink, ByVal AttachmentTypes() As ImageLink.AttachmentTypes)
        Dim NewCtrl As New ImageLinkControl
        NewCtrl.AvailableAttachmentTypes = AttachmentTypes
        NewCtrl.ImageLink = lnk
        ' Fits the panel's client width minus the control's horizontal margins and 17 pixels.
        ' FlowLayoutPanel_Resize uses the same formula, so change both together.
        NewCtrl.Width = FlowLayoutPanel.ClientSize.Width - NewCtrl.Margin.Left - NewCtrl.Margin.Right - 17
        FlowLayoutPanel.Controls.Add(NewCtrl)
    End Sub


    Private Sub SelectItem(ByVal SelectItemIx As Integer)
        If FlowLayoutPanel.Controls.Count = 0 Then Exit Sub
        ' Clamps the index into range: asking for 5 with 3 editors gives 2, and asking for -1
        ' after deleting the first item gives 0.
        Dim NewIx As Integer = Math.Min(FlowLayoutPanel.Controls.Count - 1, SelectItemIx)
        NewIx = Math.Max(NewIx, 0)
        Dim cntrl As ImageLinkControl = CType(FlowLayoutPanel.Controls(NewIx), ImageLinkControl)
        FlowLayoutPanel.AutoScrollPosition = New Point(0, cntrl.Top)
        cntrl.NotesTextBox.Focus()
    End Sub

    Public Sub ClearItems()
        FlowLayoutPanel.Visible = False
        ' Walks backwards so that RemoveAt does not shift editors not yet visited. Each removed
        ' editor is disposed, since removing a control from a collection does not release it.
        For Ix As Integer = FlowLayoutPanel.Controls.Count - 1 To 0 Step -1
            Dim cntrl As Control = FlowLayoutPanel.Controls(Ix)
            FlowLayoutPanel.Controls.RemoveAt(Ix)
            cntrl.Dispose()
        Next
        FlowLayoutPanel.Visible = True
        ReCalcNumberOfImages()
    End Sub

#Region " User Events "

    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        ' Counts editors in panel order, which is also their index in ImageLinkList.
        Dim Ix As Integer = 0
        For Each ImageCntrl As ImageLinkControl In FlowLayoutPanel.Controls
            If ImageCntrl.ContainsFocus Then
                Dim NewColor As Color = ImageCntrl.BackColor
                ImageCntrl.BackColor = Color.LightPink
                Dim Selection As MsgBoxResult = MsgBox("Do you want to Delete the highlighted Image?", MsgBoxStyle.OkCancel, "Delete Image")
                If Selection = MsgBoxResult.Ok Then
                    ' Removes the editor and the link at the same index, then focuses the previous
                    ' editor. Exit Sub is required because the collection being looped over has
                    ' just changed.
                    FlowLayoutPanel.Controls.Remove(ImageCntrl)
                    ImageCntrl.Dispose()
                    ImageLinkList.RemoveAt(Ix)
                    SelectItem(Ix - 1)
                    ReCalcNumberOfImages()
                    Exit Sub
                Else
                    ImageCntrl.BackColor = NewColor
                    Exit Sub
                End If
            End If
            Ix += 1
        Next
        ' Reached only when no editor contains focus.
        MsgBox("You must click on the Notes Box in the Image that you want to delete.", MsgBoxStyle.Exclamation, "Select Image to Delete")
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        ' Pending edits in the editors must validate before new files can be added.
        If Not Me.ValidateChildren Then Exit Sub
        Dim ofd As New OpenFileDialog
        ofd.Title = "Select One or More Files to Attach"
        ofd.Filter = "Attachable Files (JPEG,GIF,BMP,PNG,PDF)|*.jpg;*.jpeg;*.gif;*.bmp;*.png;*.pdf"
        ofd.Multiselect = True
        If My.Settings.LastUsedImagePath <> Nothing Then
            ofd.InitialDirectory = My.Settings.LastUsedImagePath
        Else
            ofd.InitialDirectory = "C:\"
        End If
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Remembers the folder of the first chosen file for the next dialog.
            My.Settings.LastUsedImagePath = IO.Path.GetDirectoryName(ofd.FileName)
            For Each strFilename As String In ofd.FileNames
                Dim lnk As New ImageLink(strFilename)
                Try
                    ' New IDs are one above the current maximum, so IDs 0 and 3 give 4. Max throws
                    ' on an empty list, and the Catch then sets the first ID to 0.
                    lnk.UniqueID = (From x In Me.ImageLinkList Select x.UniqueID).Max + 1
                Catch
                    lnk.UniqueID = 0
                End Try
                Me.ImageLinkList.Add(lnk)
                AddNewItem(lnk, Me.AvailableAttachmentTypes)
            Next
            ReCalcNumberOfImages()
            ' Focuses the last appended editor.
            SelectItem(ImageLinkList.Count - 1)
        End If
        ofd.Dispose()
    End Sub

    Private Sub FlowLayoutPanel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlowLayoutPanel.Resize
        For Each cntrl As Control In FlowLayoutPanel.Controls
            ' Keeps every editor filling the new width, using the same formula as AddNewItem.
            cntrl.Width = FlowLayoutPanel.ClientSize.Width - cntrl.Margin.Left - cntrl.Margin.Right - 17
        Next
    End Sub
#End Region

End Class
