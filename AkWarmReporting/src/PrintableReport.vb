Imports System.Drawing
Imports System.Drawing.Printing
Imports AkWarmReporting.AwBase

''' <summary>
''' Base for reports drawn on one PrintDocument in inches. It counts pages in each print run and
''' raises PrintFinished when the run ends.
''' </summary>
Public MustInherit Class PrintableReport
    Inherits AkWarmReport

    ''' <summary>
    ''' Scale reports so that Graphics coordinates are all in inches
    ''' </summary>
    Protected Const INCH As GraphicsUnit = GraphicsUnit.Inch

    Public Event PrintFinished()

    Public Property PageCount() As Integer
        Get
            Return mPageCount
        End Get
        Set(ByVal Value As Integer)
            mPageCount = Value
        End Set
    End Property
    Private mPageCount As Integer

    Private WithEvents mPrinterDoc As New PrintDocument
    Public ReadOnly Property PrinterDoc() As PrintDocument
        Get
            Return mPrinterDoc
        End Get
    End Property

    Protected Overridable Sub BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles mPrinterDoc.BeginPrint
        ' Each run, whether preview or printer, counts from zero, so PageCount after EndPrint
        ' holds only the pages of the last run.
        mPageCount = 0
    End Sub
    Protected Overridable Sub EndPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles mPrinterDoc.EndPrint
        ' PageCount is complete only after the last page, so listeners should read it in this
        ' event.
        RaiseEvent PrintFinished()
    End Sub


    Private mG As Graphics
    Public ReadOnly Property G() As Graphics
        Get
            Return mG
        End Get
    End Property
    Protected Overridable Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles mPrinterDoc.PrintPage
        ' G is the Graphics of the page being printed and is meaningful only while that page
        ' is drawn.
        mG = e.Graphics
        mG.PageUnit = GraphicsUnit.Inch
        PageText.PaperPage = If(mPrinterDoc.PrintController.IsPreview, Nothing, mG)

        '' In .net, and hence printout pages, coords start at top left corner of PRINTER'S printable area - lower left, below margins if printer has started printing
        '' We normalize these to the top left corner of the page as defined by the soft (PDA?) printer margins in the paper settings (not the margins in the print preview window).
        ''    NOT sure why this works, but translates so the origin is at the top left corner of the soft margins,
        ''    so we'll use these coordinates for our report size. Important that this origin is (almost) the same for both the
        ''    screen devices and the print preview and printers, to avoid differences between report appearance on screen and
        ''    as printed in the print preview AND on the hardware printer - often differing by a small but significant fraction.
        ''    Only problem is, this doesn't appear to give us the ENTIRE soft margins by itself, so we have set
        ''    the report margins the PDA paper setting (in Print Preview dialog) to 0.5 more than the desired 3/8 inch boundary
        If Not mPrinterDoc.PrintController.IsPreview Then   '' in PrintPreview we don't apply this translation, because 'HardMarginX/Y returns a very odd value in Preview
            ' Hard margins are in hundredths of an inch. Dividing by 100 gives inches to match
            ' PageUnit, e.g. HardMarginX 25 shifts the origin 0.25 inch left.
            mG.TranslateTransform(-mPrinterDoc.DefaultPageSettings.HardMarginX / 100.0F, -mPrinterDoc.DefaultPageSettings.HardMarginY / 100.0F)
        End If
        mPageCount += 1
    End Sub

    Protected Function GetEnumDescription(ByVal theValue As [Enum]) As String
        Return DataAttributes.Utilities.GetEnumDescription(theValue)
    End Function

End Class
