''' <summary>
''' Asks the user whether to use an old energy library or the current one when recalculating an
''' AkWarm file. The caller sets the three date properties before showing the form. On load, the
''' form formats those dates into its label and option texts. OK stores the choice in LibToUse and
''' closes with DialogResult.OK.
''' </summary>
Public Class WhichLibraryDialog
	Public Enum LibraryVintage
		Old = 0
		Current = 1
	End Enum
    Public Property OldLibDate As Date
    Public Property CurrentLibDate As Date
    Public Property MatchingLibDate As Date

    Private _LibToUse As LibraryVintage
	Public ReadOnly Property LibToUse As LibraryVintage
		Get
			Return _LibToUse
		End Get
	End Property
	Private Sub WhichLibraryDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		'Load text with options, populated with dates for the libraries to be offerered.  
		lblTitle.Text = String.Format(lblTitle.Text, OldLibDate.ToShortDateString(), CurrentLibDate.ToShortDateString())
        optNewLibrary.Text = String.Format(optNewLibrary.Text, CurrentLibDate.ToShortDateString())

        Dim Text As String
        ' When the matching library is the old one, the text promises full consistency; otherwise
        ' it warns that Improvement Options may differ.
        If OldLibDate = MatchingLibDate Then
            Text = "Use the old {0} Energy Library, which was last used to calculate this AkWarm file.  Choosing this option ensures that the Rating Points and Improvement Options report will be consistent with the prior AkWarm rating.  This is the best option to choose if you are doing a Post Rating on a home that has been improved."
        Else
            Text = "Use the old {0} Energy Library, which best matches the Library last used to calculate this AkWarm file.  Choosing this option ensures that the Rating Points will be most consistent with the prior AkWarm rating.  This is the best option to choose if you are doing a Post Rating on a home that has been improved.  Because this library is not an exact match to the old Library, the Improvement Options report may not be consistent with the prior Improvement Options report."
        End If
        optOldLibrary.Text = String.Format(Text, MatchingLibDate.ToShortDateString())
    End Sub

	Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
		' LibToUse is set only here; otherwise it keeps its default of Old.
		_LibToUse = IIf(optOldLibrary.Checked, LibraryVintage.Old, LibraryVintage.Current)
		DialogResult = DialogResult.OK
		Me.Close()
	End Sub
End Class
