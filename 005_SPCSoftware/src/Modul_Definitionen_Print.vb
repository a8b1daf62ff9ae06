' Fixes the page geometry for printed reports and draws the frame common to each page. The PRX/PRY
' constants mark the corners of the outer border and of six boxes, three across the top band and
' three across the bottom band. The W and H constants are derived as differences of those corners.
' The remaining constants and fields hold column and row positions for other printing code.
' PrinterFormular takes the event arguments of a PrintPage event and draws on their Graphics: the
' optional logo, the boxes, the PFText strings, and the customer fields and current time from
' Modul_Definitionen.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Printing
Module Modul_Definitionen_Print

    Public Const PRX1 As Integer = 50
    Public Const PRX2 As Integer = 800
    Public Const PRY1 As Integer = 30
    Public Const PRY2 As Integer = 1130

    ''' <summary>
    ''' The border is 800 - 50 = 750 wide and 1130 - 30 = 1100 high, in the Graphics page units.
    ''' </summary>
    Public Const WR1 As Integer = PRX2 - PRX1
    Public Const HR1 As Integer = PRY2 - PRY1

    ''' <summary>
    ''' The top band spans y 30 to 100, so each box is 70 high. Its boxes touch: box 2 runs x
    ''' 50..210 (160 wide), box 3 runs 210..610 (400 wide) and box 4 runs 610..800 (190 wide).
    ''' </summary>
    Public Const PRX1R2 As Integer = 50
    Public Const PRX2R2 As Integer = 210
    Public Const PRY1R2 As Integer = 30
    Public Const PRY2R2 As Integer = 100
    Public Const WR2 As Integer = PRX2R2 - PRX1R2
    Public Const HR2 As Integer = PRY2R2 - PRY1R2

    Public Const PRX1R3 As Integer = 210
    Public Const PRX2R3 As Integer = 610
    Public Const PRY1R3 As Integer = 30
    Public Const PRY2R3 As Integer = 100
    Public Const WR3 As Integer = PRX2R3 - PRX1R3
    Public Const HR3 As Integer = PRY2R3 - PRY1R3

    Public Const PRX1R4 As Integer = 610
    Public Const PRX2R4 As Integer = 800
    Public Const PRY1R4 As Integer = 30
    Public Const PRY2R4 As Integer = 100
    Public Const WR4 As Integer = PRX2R4 - PRX1R4
    Public Const HR4 As Integer = PRY2R4 - PRY1R4

    ''' <summary>
    ''' The bottom band spans y 1060 to 1130 and ends on the border's bottom edge. Its boxes are
    ''' 260, 300 and 190 wide.
    ''' </summary>
    Public Const PRX1R5 As Integer = 50
    Public Const PRX2R5 As Integer = 310
    Public Const PRY1R5 As Integer = 1060
    Public Const PRY2R5 As Integer = 1130
    Public Const WR5 As Integer = PRX2R5 - PRX1R5
    Public Const HR5 As Integer = PRY2R5 - PRY1R5

    Public Const PRX1R6 As Integer = 310
    Public Const PRX2R6 As Integer = 610
    Public Const PRY1R6 As Integer = 1060
    Public Const PRY2R6 As Integer = 1130
    Public Const WR6 As Integer = PRX2R6 - PRX1R6
    Public Const HR6 As Integer = PRY2R6 - PRY1R6

    Public Const PRX1R7 As Integer = 610
    Public Const PRX2R7 As Integer = 800
    Public Const PRY1R7 As Integer = 1060
    Public Const PRY2R7 As Integer = 1130
    Public Const WR7 As Integer = PRX2R7 - PRX1R7
    Public Const HR7 As Integer = PRY2R7 - PRY1R7

    Public Const X1TXT As Integer = 70
    Public Const X2TXT As Integer = 260
    Public Const X3TXT As Integer = 360
    Public Const Y1TXT As Integer = 160

    Public Const EWY1Tab As Integer = 380
    Public Const EWX1Tab As Integer = 70
    Public Const EWX2Tab As Integer = 150
    Public Const EWX3Tab As Integer = 290
    Public Const EWX4Tab As Integer = 330
    Public Const EWX5Tab As Integer = 420
    Public Const EWX6Tab As Integer = 600

    Public Const STPY1Tab As Integer = 160
    Public Const STPX1Tab As Integer = 55
    Public Const STPX2Tab As Integer = 85
    Public Const STPX3Tab As Integer = 115
    Public Const STPX4Tab As Integer = 365
    Public Const STPX5Tab As Integer = 445
    Public Const STPX6Tab As Integer = 510
    Public Const STPX7Tab As Integer = 585
    Public Const STPX8Tab As Integer = 660
    Public Const STPX9Tab As Integer = 735

    ''' <summary>
    ''' These are variables, not constants, so other code can shift these positions at run time.
    ''' </summary>
    Public GSX1 As Integer = 190
    Public GSX1Offset As Integer = 150
    Public GSY1 As Integer = 180
    Public GSY1Offset As Integer = 280

    Public pageNr As Integer = -1

    Public Sub PrinterFormular(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim g As Graphics
        Dim PFont As Font
        Dim PFontTitel As Font
        Dim PFontKundendaten As Font
        Dim TextSprung As SizeF
        g = e.Graphics
        TextSprung = New SizeF
        ' Despite its name this pen is black, 2 units wide.
        Dim greenpen As New Pen(Color.Black, 2)
        ' Brushes.Black is a shared system brush, so it is not disposed, unlike the pen and fonts
        ' made here.
        Dim b As Brush = Brushes.Black
        PFontTitel = New Font("Arial", 14, FontStyle.Bold)
        PFont = New Font("Arial", 10, FontStyle.Bold)
        PFontKundendaten = New Font("Arial", 9, FontStyle.Bold)
        '*************************************************************************************************
        'Logo zeichnen
        Try
            Dim plogo As Image
            ' Image.FromFile throws if the file is missing or not an image. The empty Catch then
            ' skips the logo and printing continues. If Teilebildpath is still empty, the path
            ' becomes "\CustomerLogo.jpg", at the root of the current drive.
            plogo = Image.FromFile(Modul_Definitionen.Teilebildpath & "\CustomerLogo.jpg")
            Dim localPoint As System.Drawing.Point
            localPoint = New Point(STPX1Tab, 35)
            ' The logo rectangle is x 55, y 35, 150 wide and 60 high, with EWX2Tab reused as the
            ' width. It fits inside box 2 (50..210, 30..100) with a 5-unit margin on the left and
            ' top.
            Dim m_rect As New Rectangle(localPoint.X, localPoint.Y, EWX2Tab, 60)
            g.DrawImage(plogo, m_rect)
            plogo.Dispose()
        Catch ex As Exception
        End Try
        '*************************************************************************************************
        'Formular
        g.DrawRectangle(greenpen, 50, 30, WR1, HR1)
        g.DrawRectangle(greenpen, 50, 30, 160, 70)
        g.DrawRectangle(greenpen, 210, 30, WR3, 70)
        g.DrawRectangle(greenpen, 610, 30, 190, 70)
        g.DrawRectangle(greenpen, 50, 1060, 260, 70)
        g.DrawRectangle(greenpen, 310, 1060, WR6, 70)
        g.DrawRectangle(greenpen, 610, 1060, 190, 70)
        '*************************************************************************************************
        'Titel drucken
        TextSprung = g.MeasureString(PFText(1), PFontTitel)
        ' The title is centred on x 410 and y 65, the midpoints of box 3 (210..610, 30..100). For
        ' example, a title 200 wide and 20 high is drawn from x 310, y 55.
        g.DrawString(PFText(1), PFontTitel, b, CSng(410 - TextSprung.Width / 2), CSng(65 - TextSprung.Height / 2))
        TextSprung = g.MeasureString(PFText(2), PFont)
        ' Texts 2 and 3 are centred on x 705, the middle of box 4. Text 2 ends at y 65 and text 3
        ' starts half a line below it, which leaves a gap. PFText(0) is never printed.
        g.DrawString(PFText(2), PFont, b, CSng(705 - TextSprung.Width / 2), CSng(65 - TextSprung.Height * 1))
        TextSprung = g.MeasureString(PFText(3), PFont)
        g.DrawString(PFText(3), PFont, b, CSng(705 - TextSprung.Width / 2), CSng(65 + TextSprung.Height / 2))
        TextSprung = g.MeasureString(PFText(4), PFont)
        ' Texts 4 and 5 are left-aligned at x 330 inside box 6 (310..610), around y 1095, the
        ' middle of the bottom band.
        g.DrawString(PFText(4), PFont, b, CSng(330), CSng(1095 - TextSprung.Height * 1))
        TextSprung = g.MeasureString(PFText(5), PFont)
        g.DrawString(PFText(5), PFont, b, CSng(330), CSng(1095 + TextSprung.Height / 2))
        '*************************************************************************************************
        'Kundendaten laden und in Formular drucken
        TextSprung = g.MeasureString(KundenName, PFont)
        ' The line height is measured with the 10-point font, but the text is drawn with the
        ' 9-point font, so spacing follows the larger font. If a measured height is 16, the four
        ' lines land at y 1063.2, 1079.2, 1095.2 and 1111.2.
        g.DrawString(KundenName, PFontKundendaten, b, CSng(70), CSng(1060 + TextSprung.Height * 0.2))
        TextSprung = g.MeasureString(KundenWerk, PFont)
        g.DrawString(KundenWerk, PFontKundendaten, b, CSng(70), CSng(1060 + TextSprung.Height * 1.2))
        TextSprung = g.MeasureString(KundenAdresse, PFont)
        g.DrawString(KundenAdresse, PFontKundendaten, b, CSng(70), CSng(1060 + TextSprung.Height * 2.2))
        TextSprung = g.MeasureString(KundenOrt, PFont)
        g.DrawString(KundenOrt, PFontKundendaten, b, CSng(70), CSng(1060 + TextSprung.Height * 3.2))
        TextSprung = g.MeasureString(CStr(Now), PFont)
        ' CStr(Now) formats the date and time with the current culture, so its width varies by
        ' locale. It starts at x 630 in box 7, two lines above y 1095, and the underscore line
        ' starts half a line below that point.
        g.DrawString(CStr(Now), PFont, b, CSng(630), CSng(1095 - TextSprung.Height * 2))
        TextSprung = g.MeasureString("___________________", PFont)
        g.DrawString("___________________", PFont, b, CSng(630), CSng(1095 + TextSprung.Height / 2))
        greenpen.Dispose()
        PFontTitel.Dispose()
        PFont.Dispose()
        PFontKundendaten.Dispose()
    End Sub

End Module
