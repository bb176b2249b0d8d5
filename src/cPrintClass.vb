'********************************************************
'Purpose: Printing helper for the PrintPage handlers of the
'         report forms. Text, lines and pictures are drawn on
'         the Graphics of the current PrintPage event at a
'         running vertical position (CurrentY).
'
'Units:   The page's own units, 1/100 inch, from the top left
'         corner of the paper: text starts at x = 30 and ends at
'         PageWidth - 30, the first line is at y = 30.
'
'Use:     BeginPrint calls pStartDoc. Each PrintPage sets
'         PrintPage = e and draws one page; pNewPage ends the
'         page with more to follow, pEndDoc ends the document.
'********************************************************
Public Class cPrintClass

    Private Const LeftMargin As Single = 30
    Private Const TopMargin As Single = 30
    ' The last row may start this far above the bottom edge of the paper; the footer line sits
    ' FooterFromBottom above it.
    Private Const BottomMargin As Single = 130
    Private Const FooterFromBottom As Single = 60

    Private m_e As System.Drawing.Printing.PrintPageEventArgs
    Private m_Font As Font = New Font("Arial", 10, FontStyle.Regular)
    Private m_sngFontSize As Single = 10
    Private m_boolFontBold As Boolean
    Private m_sngCurrentY As Single = TopMargin
    Private m_intPageNumber As Integer = 1
    Private m_boolHasMorePages As Boolean

    '********************************************************
    'Purpose: Page of the current PrintPage event
    '
    'Inputs:  e of the PrintPage event
    '
    'Returns: None. A new sheet starts at the top, with no
    '         further page asked for yet.
    '********************************************************
    Public WriteOnly Property PrintPage() As System.Drawing.Printing.PrintPageEventArgs
        Set(ByVal value As System.Drawing.Printing.PrintPageEventArgs)
            m_e = value
            m_sngCurrentY = TopMargin
            m_boolHasMorePages = False
        End Set
    End Property

    '********************************************************
    'Purpose: Start of a print job (BeginPrint)
    '
    'Inputs:  None
    '
    'Returns: None. Page 1, top of page, 10 point regular.
    '********************************************************
    Public Sub pStartDoc()
        m_intPageNumber = 1
        m_sngCurrentY = TopMargin
        m_boolHasMorePages = False
        m_sngFontSize = 10
        m_boolFontBold = False
        SetFont()
    End Sub

    '********************************************************
    'Purpose: Print text at the current line
    '
    'Inputs:  vText = text, number or date; Null prints nothing
    '         sngX = left edge; -1 = left margin
    '         boolSameLine = True stays on the line for the next
    '         column, False moves to the next line
    '
    'Returns: None
    '********************************************************
    Public Sub pPrint(ByVal vText As Object, Optional ByVal sngX As Single = -1, Optional ByVal boolSameLine As Boolean = False)
        If sngX < 0 Then sngX = LeftMargin
        m_e.Graphics.DrawString(TextOf(vText), m_Font, Brushes.Black, sngX, m_sngCurrentY)
        If Not boolSameLine Then m_sngCurrentY = m_sngCurrentY + LineHeight()
    End Sub

    '********************************************************
    'Purpose: Print text right-justified at the current line
    '
    'Inputs:  vText = text, number or date; Null prints nothing
    '         sngRight = right edge of the text
    '         boolSameLine = as in pPrint
    '
    'Returns: None
    '********************************************************
    Public Sub pRightJust(ByVal vText As Object, ByVal sngRight As Single, Optional ByVal boolSameLine As Boolean = False)
        Dim strText As String = TextOf(vText)
        Dim sngWidth As Single = m_e.Graphics.MeasureString(strText, m_Font).Width
        m_e.Graphics.DrawString(strText, m_Font, Brushes.Black, sngRight - sngWidth, m_sngCurrentY)
        If Not boolSameLine Then m_sngCurrentY = m_sngCurrentY + LineHeight()
    End Sub

    '********************************************************
    'Purpose: Print text wrapped over as many lines as needed
    '
    'Inputs:  vText = text; Null prints nothing
    '         sngLeft, sngRight = left and right edge; a right
    '         edge of -1 = PageWidth - 30
    '         boolSameLine = True leaves CurrentY where it was,
    '         False moves below the last wrapped line
    '         boolOther = False from every caller; not used
    '
    'Returns: None
    '********************************************************
    Public Sub pPrintM(ByVal vText As Object, ByVal sngLeft As Single, ByVal sngRight As Single, ByVal boolSameLine As Boolean, ByVal boolOther As Boolean)
        Dim strText As String = TextOf(vText)
        If sngRight < 0 Then sngRight = PageWidth - LeftMargin
        Dim sngHeight As Single = m_e.Graphics.MeasureString(strText, m_Font, CInt(sngRight - sngLeft)).Height
        If sngHeight < LineHeight() Then sngHeight = LineHeight()
        m_e.Graphics.DrawString(strText, m_Font, Brushes.Black, New RectangleF(sngLeft, m_sngCurrentY, sngRight - sngLeft, sngHeight))
        If Not boolSameLine Then m_sngCurrentY = m_sngCurrentY + sngHeight
    End Sub

    '********************************************************
    'Purpose: Horizontal line just below the previous line
    '
    'Inputs:  sngX1, sngX2 = start and end
    '         sngWidth = pen width
    '         boolMoveDown = True moves CurrentY below the line
    '
    'Returns: None
    '********************************************************
    Public Sub pLine(ByVal sngX1 As Single, ByVal sngX2 As Single, Optional ByVal sngWidth As Single = 1, Optional ByVal boolMoveDown As Boolean = False)
        Dim penLine As New Pen(Color.Black, sngWidth)
        m_e.Graphics.DrawLine(penLine, sngX1, m_sngCurrentY + 2, sngX2, m_sngCurrentY + 2)
        penLine.Dispose()
        If boolMoveDown Then m_sngCurrentY = m_sngCurrentY + sngWidth + 5
    End Sub

    '********************************************************
    'Purpose: Draw a picture in a box; CurrentY stays as it is
    '
    'Inputs:  imgPicture = picture; Nothing draws nothing
    '         sngX, sngY, sngWidth, sngHeight = the box
    '         boolMoveY = False from every caller; not used
    '         boolKeepRatio = True keeps the picture's proportions
    '         inside the box, False fills the box
    '
    'Returns: None
    '********************************************************
    Public Sub pPrintPicture(ByVal imgPicture As Image, ByVal sngX As Single, ByVal sngY As Single, ByVal sngWidth As Single, ByVal sngHeight As Single, Optional ByVal boolMoveY As Boolean = False, Optional ByVal boolKeepRatio As Boolean = True)
        If imgPicture Is Nothing Then Exit Sub
        If boolKeepRatio Then
            Dim sngScale As Single = Math.Min(sngWidth / imgPicture.Width, sngHeight / imgPicture.Height)
            sngWidth = imgPicture.Width * sngScale
            sngHeight = imgPicture.Height * sngScale
        End If
        m_e.Graphics.DrawImage(imgPicture, sngX, sngY, sngWidth, sngHeight)
    End Sub

    '********************************************************
    'Purpose: Is the page full?
    '
    'Inputs:  sngReserve = room still wanted below CurrentY
    '
    'Returns: True when no further row fits above the footer
    '********************************************************
    Public Function pEndOfPage(Optional ByVal sngReserve As Single = 0) As Boolean
        Return m_sngCurrentY + sngReserve > PageHeight() - BottomMargin
    End Function

    '********************************************************
    'Purpose: Footer at the bottom of the page
    '
    'Inputs:  vText = text at the left margin (may be empty)
    '
    'Returns: None. Prints the text and the page number; does
    '         not end the page.
    '********************************************************
    Public Sub pFooter(Optional ByVal vText As Object = "")
        Dim fntFooter As New Font("Arial", 8, FontStyle.Regular)
        Dim sngY As Single = PageHeight() - FooterFromBottom
        Dim strPage As String = CStr(m_intPageNumber)
        m_e.Graphics.DrawString(TextOf(vText), fntFooter, Brushes.Black, LeftMargin, sngY)
        m_e.Graphics.DrawString(strPage, fntFooter, Brushes.Black, PageWidth - LeftMargin - m_e.Graphics.MeasureString(strPage, fntFooter).Width, sngY)
        fntFooter.Dispose()
    End Sub

    '********************************************************
    'Purpose: End this page; another page follows
    '
    'Inputs:  None
    '
    'Returns: None. HasMorePages is True until the next page
    '         starts; CurrentY is back at the top.
    '********************************************************
    Public Sub pNewPage()
        m_e.HasMorePages = True
        m_boolHasMorePages = True
        m_intPageNumber = m_intPageNumber + 1
        m_sngCurrentY = TopMargin
    End Sub

    '********************************************************
    'Purpose: End of the document; this is the last page
    '
    'Inputs:  None
    '
    'Returns: None
    '********************************************************
    Public Sub pEndDoc()
        m_e.HasMorePages = False
        m_boolHasMorePages = False
    End Sub

    '********************************************************
    'Purpose: Current vertical print position (1/100 inch)
    '********************************************************
    Public Property CurrentY() As Single
        Get
            Return m_sngCurrentY
        End Get
        Set(ByVal value As Single)
            m_sngCurrentY = value
        End Set
    End Property

    '********************************************************
    'Purpose: Bold on or off for the following text
    '********************************************************
    Public WriteOnly Property FontBold() As Boolean
        Set(ByVal value As Boolean)
            m_boolFontBold = value
            SetFont()
        End Set
    End Property

    '********************************************************
    'Purpose: Font size in points for the following text
    '********************************************************
    Public WriteOnly Property FontSize() As Single
        Set(ByVal value As Single)
            m_sngFontSize = value
            SetFont()
        End Set
    End Property

    '********************************************************
    'Purpose: Width of the paper (1/100 inch), landscape
    '         included
    '********************************************************
    Public ReadOnly Property PageWidth() As Single
        Get
            If m_e.PageSettings.Landscape Then Return m_e.PageSettings.PaperSize.Height
            Return m_e.PageSettings.PaperSize.Width
        End Get
    End Property

    '********************************************************
    'Purpose: Number of the page being printed, from 1
    '********************************************************
    Public ReadOnly Property PageNumber() As Integer
        Get
            Return m_intPageNumber
        End Get
    End Property

    '********************************************************
    'Purpose: True after pNewPage on this page, that is when
    '         another page follows
    '********************************************************
    Public ReadOnly Property HasMorePages() As Boolean
        Get
            Return m_boolHasMorePages
        End Get
    End Property

    ' Taken from the paper size and orientation rather than e.PageBounds, which Mono gives
    ' unturned for a landscape page.
    Private Function PageHeight() As Single
        If m_e.PageSettings.Landscape Then Return m_e.PageSettings.PaperSize.Width
        Return m_e.PageSettings.PaperSize.Height
    End Function

    Private Function LineHeight() As Single
        Return m_Font.GetHeight(m_e.Graphics)
    End Function

    Private Sub SetFont()
        If m_boolFontBold Then
            m_Font = New Font("Arial", m_sngFontSize, FontStyle.Bold)
        Else
            m_Font = New Font("Arial", m_sngFontSize, FontStyle.Regular)
        End If
    End Sub

    ' Null (DBNull or Nothing) prints as an empty string; numbers and dates as their text.
    Private Function TextOf(ByVal vText As Object) As String
        If vText Is Nothing OrElse IsDBNull(vText) Then Return ""
        Return CStr(vText)
    End Function

End Class
