Imports System.Xml
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D


''' <summary>
''' Renders a label or a register page into preview bitmaps or onto print graphics, and also checks
''' a licence key and reads remote version lists. createBitmaps derives Zoom so the page, at mmX/mmY
''' pixels per millimetre, fits FormMain.PictureBox1, and sizes BmpText and BmpBack to match;
''' createVisitenkarte clears BmpText and passes its Graphics to paintLabel or paintRegister.
''' paintLabel layers background, a pattern from paintMuster, an image and texts. paintMuster fills
''' scaled clones of pfade entries, which addPath stores from index 1 on. Most state flows through
''' prg and My.Settings, so settings, Zoom and pfade must be set before painting.
''' </summary>
Public Class ClassPrg
    ''' <summary>
    ''' Target of createVisitenkarte's drawing. createBitmaps disposes it and recreates it at the
    ''' zoomed page size, and createVisitenkarte calls createBitmaps only while it is Nothing.
    ''' </summary>
    Public BmpText As System.Drawing.Bitmap
    ''' <summary>
    ''' Created and disposed together with BmpText by createBitmaps, always at the same pixel size.
    ''' </summary>
    Public BmpBack As System.Drawing.Bitmap
    ''' <summary>
    ''' Pattern image that the three-argument paintMuster overload fills with, always as an untinted
    ''' texture because that overload passes init as True.
    ''' </summary>
    Public MusterKlein As System.Drawing.Bitmap
    Public Muster() As System.Drawing.Bitmap
    Public Schnitt() As System.Drawing.Bitmap
    ''' <summary>
    ''' Declared with one element that stays Nothing. addPath appends clones after it, so the first
    ''' added path sits at index 1, the lowest index paintMuster reads; the cases reading indices up
    ''' to 36 need that many added paths.
    ''' </summary>
    Public pfade(0) As System.Drawing.Drawing2D.GraphicsPath
    Public trialvorbei As Boolean
    Public recText1 As RectangleF
    Public recText2 As RectangleF
    Public recBild As RectangleF
    ''' <summary>
    ''' paintLabel stores each free text's position and measured size here in label millimetres, or
    ''' a zero-size rectangle at the configured position when that text is empty.
    ''' </summary>
    Public recTextFrei1 As RectangleF
    Public recTextFrei2 As RectangleF
    Public recTextFrei3 As RectangleF
    Public diffX As Single
    Public diffY As Single
    ''' <summary>
    ''' Scratch bitmap at the same zoomed size as the label preview; paintLabel draws the one
    ''' element chosen by verschieben into it instead of into the caller's Graphics.
    ''' </summary>
    Public bmpverschieben As Bitmap
    ''' <summary>
    ''' Selects what paintLabel redirects into bmpverschieben: 1 the title and subtitle, and 4, 5
    ''' and 6 free texts 1, 2 and 3. The value 3 keeps the existing bmpverschieben instead of
    ''' recreating it, so with 3 it must already exist.
    ''' </summary>
    Public verschieben As Integer
    ''' <summary>
    ''' paintRegister reads rows 1 to 12 only. Column 1 is a row's title, column 2 its smaller
    ''' subtitle and column 3 the rotated side text; a row with all three empty is skipped but still
    ''' takes its 15.8 mm slot.
    ''' </summary>
    Public TextRegister(24, 3) As String
    ''' <summary>
    ''' Fit factor set by createBitmaps; paintLabel and paintRegister apply it as a ScaleTransform
    ''' for the preview only, never when drucken is set.
    ''' </summary>
    Public Zoom As Single
    ''' <summary>
    ''' GetUpdate fills the seven Version fields in document order, from the element named after the
    ''' program and its major version.
    ''' </summary>
    Public VersionAktuell As String
    Public VersionAktuellLink As String
    Public VersionNews As String
    Public VersionUpgrade As String
    Public VersionUpgradeLink As String
    Public VersionUpgradePreis As String
    Public VersionUpgradeNews As String
    ''' <summary>
    ''' Optional picture that paintLabel fits into a box at the right text margin; Nothing skips it.
    ''' </summary>
    Public Bild As System.Drawing.Image
    ''' <summary>
    ''' Pattern source paintLabel uses when Musterart is 3. It must be a Bitmap for the CType there;
    ''' otherwise the exception is swallowed and no pattern is drawn.
    ''' </summary>
    Public bildMuster As System.Drawing.Image
    ''' <summary>
    ''' Background paintLabel draws when HintergrundArt is 3, scaled to cover the label from its
    ''' top-left corner.
    ''' </summary>
    Public bildHintergrund As System.Drawing.Image

    ''' <summary>
    ''' Pixels per millimetre in each direction; createBitmaps and paintLabel multiply page
    ''' millimetres by these and by Zoom to get bitmap pixel sizes.
    ''' </summary>
    Private _mmX, _mmY As Single
    Private _PfadMuster As String
    ''' <summary>
    ''' bool3 backs vollversion; the others back the same-named properties.
    ''' </summary>
    Private _drucken, _vorschau, bool3, _Label As Boolean

    Public Property mmX() As Single
        Get
            Return _mmX
        End Get
        Set(ByVal Value As Single)
            _mmX = Value
        End Set
    End Property
    Public Property mmY() As Single
        Get
            Return _mmY
        End Get
        Set(ByVal Value As Single)
            _mmY = Value
        End Set
    End Property
    Public Property PfadMuster() As String
        Get
            Return _PfadMuster
        End Get
        Set(ByVal Value As String)
            _PfadMuster = Value
        End Set
    End Property
    Public Property drucken() As Boolean
        Get
            Return _drucken
        End Get
        Set(ByVal Value As Boolean)
            _drucken = Value
        End Set
    End Property
    Public Property vorschau() As Boolean
        Get
            Return _vorschau
        End Get
        Set(ByVal Value As Boolean)
            _vorschau = Value
        End Set
    End Property
    ''' <summary>
    ''' Set True after a successful licence. It suppresses the notice on printed labels, and it
    ''' makes GetUpdate compare against the current-version entry and check the number list.
    ''' </summary>
    Public Property vollversion() As Boolean
        Get
            Return bool3
        End Get
        Set(ByVal Value As Boolean)
            bool3 = Value
        End Set
    End Property
    ''' <summary>
    ''' Chooses the layout: True draws a label sized by My.Settings.Breite and Höhe through
    ''' paintLabel, False a fixed 210 x 297 mm page through paintRegister.
    ''' </summary>
    Public Property Label() As Boolean
        Get
            Return _Label
        End Get
        Set(ByVal Value As Boolean)
            _Label = Value
        End Set
    End Property

    ''' <summary>
    ''' Both bitmaps are disposed first because they are replaced on every call. All reads and
    ''' writes go through prg, so this resizes prg's bitmaps and prg's Zoom.
    ''' </summary>
    Sub createBitmaps()
        If Not IsNothing(prg.BmpText) Then prg.BmpText.Dispose()
        If Not IsNothing(prg.BmpBack) Then prg.BmpBack.Dispose()
        If prg.Label Then
            ' Zoom is the smaller of the two fits, so neither side overflows the picture box,
            ' which keeps 10 pixels spare. For example, a 410 x 310 box, a 50 x 100 mm label and
            ' mmX = mmY = 4 give min(300/400, 400/200) = 0.75, so both bitmaps are 150 x 300
            ' pixels.
            prg.Zoom = Math.Min((FormMain.PictureBox1.Height - 10) / (My.Settings.Höhe * prg.mmY), (FormMain.PictureBox1.Width - 10) / (My.Settings.Breite * prg.mmX))
            prg.BmpText = New Bitmap(CInt(My.Settings.Breite * prg.mmX * prg.Zoom), CInt(My.Settings.Höhe * prg.mmY * prg.Zoom))
            prg.BmpBack = New Bitmap(CInt(My.Settings.Breite * prg.mmX * prg.Zoom), CInt(My.Settings.Höhe * prg.mmY * prg.Zoom))
        Else
            ' Register mode uses a fixed portrait page of 210 mm by 297 mm in place of the label
            ' settings, with the same fit rule.
            prg.Zoom = Math.Min((FormMain.PictureBox1.Height - 10) / (297 * prg.mmY), (FormMain.PictureBox1.Width - 10) / (210 * prg.mmX))
            prg.BmpText = New Bitmap(CInt(210 * prg.mmX * prg.Zoom), CInt(297 * prg.mmY * prg.Zoom))
            prg.BmpBack = New Bitmap(CInt(210 * prg.mmX * prg.Zoom), CInt(297 * prg.mmY * prg.Zoom))
        End If
    End Sub
    ''' <summary>
    ''' Builds the preview: it creates the bitmaps on first use, paints into BmpText through a
    ''' Graphics disposed straight after, and invalidates PictureBox1 even when no bitmap could be
    ''' made.
    ''' </summary>
    Sub createVisitenkarte()
        If IsNothing(prg.BmpText) Then createBitmaps()
        If Not IsNothing(prg.BmpText) Then
            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(prg.BmpText)
            ' BmpText is reused between calls, so it is wiped to white before the layers are
            ' painted over it.
            g.Clear(System.Drawing.Color.White)

            If prg.Label Then
                ' NumericUpDown1 picks which of four stored text sets paintLabel shows; a value
                ' outside 1 to 4 leaves all texts empty.
                paintLabel(g, FormMain.NumericUpDown1.Value)
            Else
                ' Register 0 draws the page upright, with no marker block and the first row at
                ' 43.5 mm.
                paintRegister(g, 0)
            End If
            g.Dispose()

        End If
        FormMain.PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Preview form of paintMuster. With init True no colour matrix is built and the Musterart
    ''' setting is ignored, so MusterKlein is always filled as a plain texture.
    ''' </summary>
    Sub paintMuster(ByVal gr As System.Drawing.Graphics, ByVal rec As System.Drawing.RectangleF, ByVal schnitt As Integer)
        paintMuster(gr, rec, schnitt, prg.MusterKlein, True)
    End Sub

    ''' <summary>
    ''' Crops an image around its centre to the aspect ratio of rec. It returns a new 24-bit bitmap,
    ''' or the same image object when the ratios already match exactly, so callers must compare
    ''' before disposing the result.
    ''' </summary>
    Function bildZentriertAnpassen(ByVal image As System.Drawing.Bitmap, ByVal rec As RectangleF) As System.Drawing.Bitmap
        ' Both ratios are width over height. A zero height makes them infinite or NaN, and only an
        ' exact match reaches the uncropped branch.
        Dim bildIST As Single = image.Width / image.Height
        Dim spalteSOLL As Single = rec.Width / rec.Height
        Dim newbmp As Bitmap

        'Bild muss horizontal oder vertikal beschnitten werden!
        If bildIST < spalteSOLL Then
            ' Image proportionally taller than rec: keep the full width and cut the height. For
            ' example, 200 x 400 (0.5) into a square rec gives a 200 x 200 bitmap, with the image
            ' drawn at y = -(400 - 200) \ 2 = -100 so the middle is kept.
            newbmp = New System.Drawing.Bitmap(image.Width, CInt(image.Width / spalteSOLL), PixelFormat.Format24bppRgb) 'create new Bitmap for Spalte
            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(newbmp) 'new Graphics
            ' DrawImage with an explicit size equal to the source draws unscaled, so only the
            ' negative offset selects the kept part; the 24-bit format drops any transparency.
            g.DrawImage(image, 0, 0 - (image.Height - newbmp.Height) \ 2, image.Width, image.Height) 'Draw at the same point and scale of the old
            g.Dispose()
            Return newbmp
        ElseIf bildIST > spalteSOLL Then
            'falls breite zu groß: horizontal beschneiden
            newbmp = New System.Drawing.Bitmap(image.Height * spalteSOLL, image.Height, PixelFormat.Format24bppRgb) 'create new Bitmap for Spalte
            ' Image proportionally wider than rec: keep the full height and cut the width. For
            ' example, 400 x 200 (2.0) into a square rec gives 200 x 200, drawn at x = -100; the
            ' Single width image.Height * spalteSOLL is converted implicitly to Integer.
            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(newbmp) 'new Graphics
            g.DrawImage(image, 0 - (image.Width - newbmp.Width) \ 2, 0, image.Width, image.Height) 'Draw at the same point and scale of the old
            g.Dispose()
            Return newbmp
        Else
            'kein beschneiden
            Return image
        End If
    End Function

    ''' <summary>
    ''' Fills one of the numbered cut shapes (schnitt) with a brush built from Muster and the
    ''' pattern settings, clipped to rec. Each case clones a path from prg.pfade, builds a matrix,
    ''' transforms the clone in place and fills it. Nothing is added for rec.X or rec.Y, so
    ''' placement assumes rec starts at the Graphics origin, as paintLabel's rec does. A schnitt
    ''' outside 0 to 100 fills nothing, and a case whose pfade index exceeds the array's upper bound
    ''' throws.
    ''' </summary>
    Sub paintMuster(ByVal gr As System.Drawing.Graphics, ByVal rec As System.Drawing.RectangleF, ByVal schnitt As Integer, ByVal Muster As System.Drawing.Bitmap, ByVal init As Boolean)
        gr.SetClip(rec)
        Dim att As New ImageAttributes
        Dim cm As New ColorMatrix
        ' The settings-driven look applies only to the full call: a hue shift when
        ' MusterFarbverschiebung exceeds 1, otherwise cm stays the identity matrix.
        If Not init Then
            If My.Settings.MusterFarbverschiebung > 1 Then
                cm = Farbverschiebungsmatrixerstellen(My.Settings.MusterFarbverschiebung)
            End If
            ' Alpha scale from transparency on a 0 to 256 scale. For example, MusterTransparenz 64
            ' gives Matrix33 = 1 - 64/256 = 0.75, three-quarter opacity; it is set after the hue
            ' matrix so that matrix does not replace it.
            cm.Matrix33 = 1 - (My.Settings.MusterTransparenz / 256)
            att.SetColorMatrix(cm)
            ' Gamma comes from MusterHelligkeit. att is passed only to the TextureBrush, so the
            ' solid and gradient brushes ignore hue, transparency and gamma.
            att.SetGamma(My.Settings.MusterHelligkeit)
        End If

        Dim pfad As GraphicsPath
        Dim m As New Matrix
        Dim m2 As New Matrix

        Dim myBrush As Brush
        ' Cropping to rec's aspect first lets the texture be stretched onto rec with equal factors
        ' in both directions, so the pattern is not distorted.
        Dim bmp As Bitmap = bildZentriertAnpassen(Muster, rec)

        ' The texture brush tiles from the Graphics origin, and m2 scales one tile to exactly
        ' rec's size. For example, a 200 x 200 pixel tile on a 50 x 50 mm rec is scaled by 0.25
        ' both ways.
        Dim tb As New System.Drawing.TextureBrush(bmp, New System.Drawing.Rectangle(0, 0, bmp.Width, bmp.Height), att)
        m2.Scale(rec.Width / bmp.Width, rec.Height / bmp.Height)
        tb.Transform = m2
        myBrush = tb

        ' The solid and gradient brushes are always created so either can be chosen below; all
        ' three brushes are disposed at the end, whichever was used.
        Dim sb As New System.Drawing.SolidBrush(My.Settings.MusterFarbe)

        Dim myMode As LinearGradientMode
        ' The stored direction value is converted implicitly to LinearGradientMode, so it must be
        ' one of that enum's values.
        myMode = My.Settings.MusterFarbüberlaufrichtung
        Dim lgb As New System.Drawing.Drawing2D.LinearGradientBrush(rec, My.Settings.MusterFarbe, My.Settings.MusterFarbüberlauf, myMode)

        ' Musterart 0 keeps the texture, 1 selects the solid colour and 2 the gradient. Any other
        ' value, including the 3 that paintLabel uses for bildMuster, falls through and keeps the
        ' texture set above.
        If Not init Then
            Select Case My.Settings.Musterart
                Case 0 : myBrush = tb 'Textur
                Case 1 : myBrush = sb 'Einzelfarbe
                Case 2 : myBrush = lgb 'Farbverlauf
            End Select
        End If


        ' Every case works on a clone, so the shared paths in pfade stay untouched.
        ' Matrix.Translate followed by Scale prepends the scale, so a point becomes point * scale
        ' + offset; offsets are in rec units, and scaling by rec/100 maps a path coordinate of 100
        ' onto rec's full size.
        Select Case schnitt
            Case 0 'AvX
                pfad = prg.pfade(1).Clone
                ' Whole rectangle: path coordinate 100 lands on rec's right and bottom edges.
                m.Scale(rec.Width / 100, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 1 'A4
                pfad = prg.pfade(1).Clone
                ' Three quarters of the width and full height; for example, a rec 80 mm wide maps
                ' path x 100 to 60 mm.
                m.Scale(rec.Width / 400 * 3, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 2 'A3
                pfad = prg.pfade(1).Clone
                ' Left half of the width, full height.
                m.Scale(rec.Width / 200, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 3 'A2
                pfad = prg.pfade(1).Clone
                ' Left quarter of the width, full height.
                m.Scale(rec.Width / 400, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 4 'B4
                pfad = prg.pfade(1).Clone
                ' Offset by an eighth and scaled to six eighths, so the shape spans from 1/8 to
                ' 7/8 of the width.
                m.Translate(rec.Width / 8, 0)
                m.Scale(rec.Width / 800 * 6, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 5 'B3
                pfad = prg.pfade(1).Clone
                ' Narrow strip over the first eighth of the width. After the fill, the same
                ' already-scaled clone is only translated by 7/8 of the width, so the second fill
                ' repeats it along the right edge.
                m.Scale(rec.Width / 800, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 8 * 7, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 6 'B1
                pfad = prg.pfade(1).Clone
                m.Translate(rec.Width / 8, 0)
                m.Scale(rec.Width / 400, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 7 '4_Tlg
                pfad = prg.pfade(1).Clone
                ' Starts a quarter of the way down and is three quarters tall, covering the lower
                ' three quarters.
                m.Translate(0, rec.Height / 4 * 1)
                m.Scale(rec.Width / 100, rec.Height / 400 * 3)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 8 '2_Tlg
                pfad = prg.pfade(1).Clone
                ' Lower half: starts halfway down and is scaled to 2/4 of the height.
                m.Translate(0, rec.Height / 2 * 1)
                m.Scale(rec.Width / 100, rec.Height / 400 * 2)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 9 '4_Tlg_unten
                pfad = prg.pfade(1).Clone
                ' Bottom quarter: starts at 3/4 of the height and is a quarter tall.
                m.Translate(0, rec.Height / 4 * 3)
                m.Scale(rec.Width / 100, rec.Height / 400)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 10 'hoch_breit
                pfad = prg.pfade(1).Clone
                ' Top band an eighth tall. The second shape is a fresh clone moved down by 7/8, so
                ' the two bands sit at the top and bottom edges.
                m.Scale(rec.Width / 100, rec.Height / 800)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                pfad = prg.pfade(1).Clone
                m.Translate(0, rec.Height / 8 * 7)
                m.Scale(rec.Width / 100, rec.Height / 800)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 11 'hoch_schmal
                pfad = prg.pfade(1).Clone
                ' Middle band from 1/8 to 7/8 of the height.
                m.Translate(0, rec.Height / 8)
                m.Scale(rec.Width / 100, rec.Height / 800 * 6)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

                'Details 1X1
            Case 12 'Viertel_1
                pfad = prg.pfade(1).Clone
                ' Scale rec/1600 * 14 maps path coordinate 100 to 14/16 of rec, placed 1/16 in,
                ' which leaves equal margins of 1/16 on both sides.
                m.Translate(rec.Width / 16, rec.Height / 16)
                m.Scale(rec.Width / 1600 * 14, rec.Height / 1600 * 14)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 13 'Viertel_2
                pfad = prg.pfade(1).Clone
                ' Same width as case 12 but only 2/16 tall, starting at 14/16 of the height: a
                ' band along the bottom.
                m.Translate(rec.Width / 16, rec.Height / 16 * 14)
                m.Scale(rec.Width / 1600 * 14, rec.Height / 1600 * 2)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 14 'Viertel_3
                pfad = prg.pfade(1).Clone
                ' Case 13 turned sideways: a band 2/16 wide starting at 14/16 of the width.
                m.Translate(rec.Width / 16 * 14, rec.Height / 16)
                m.Scale(rec.Width / 1600 * 2, rec.Height / 1600 * 14)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 15 'Viertel_Eck
                pfad = prg.pfade(1).Clone
                ' Fixed factors independent of rec, anchored 20 units in from the bottom-right
                ' corner; anything past rec is cut off by the clip.
                m.Translate(rec.Width - 20, rec.Height - 20)
                m.Scale(20, 20)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 16 'Reihe_Oben
                pfad = prg.pfade(1).Clone
                ' Scale rec/1600 maps path coordinate 100 to 1/16 of rec, and the first copy
                ' starts at 1/32. Each further Translate moves the same clone another 2/16, giving
                ' eight copies at x = w/32 + k*w/8 for k = 0 to 7; for example, w = 80 puts them
                ' at 2.5, 12.5 and so on up to 72.5, each 5 wide.
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 * 1, rec.Height / 1600 * 1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 16 * 2, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 16 * 2, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 16 * 2, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 16 * 2, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 16 * 2, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 16 * 2, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 16 * 2, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 17 'Spalte_Links
                pfad = prg.pfade(1).Clone
                ' Same start as case 16, but the seven repeats step down by 2/16 of the height,
                ' making a column of eight along the left edge.
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 * 1, rec.Height / 1600 * 1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                For i As Integer = 1 To 7
                    m.Reset()
                    m.Translate(0, rec.Height / 16 * 2)
                    pfad.Transform(m)
                    gr.FillPath(myBrush, pfad)
                Next
            Case 18 'Spalte_Mitte
                pfad = prg.pfade(1).Clone
                ' Column like case 17 with a sideways drift. Steps 1 to 3 also move right by w/64,
                ' step 4 does not move sideways and steps 5 to 7 move back, so the eight rows sit
                ' at 0, 1, 2, 3, 3, 2, 1 and 0 times w/64 from the first.
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 * 1, rec.Height / 1600 * 1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                For i As Integer = 1 To 7
                    m.Reset()
                    If i < 4 Then m.Translate(rec.Width / 64, 0) Else If i > 4 Then m.Translate(-rec.Width / 64, 0)
                    m.Translate(0, rec.Height / 16 * 2)
                    pfad.Transform(m)
                    gr.FillPath(myBrush, pfad)
                Next
            Case 19 'Eck_unten_rechts
                pfad = prg.pfade(1).Clone
                ' Fixed scale 0.11, starting 10 units inside the bottom-right corner. The next two
                ' moves act on the already-placed clone, giving copies at (W-10, H-10), (W-10,
                ' H-20) and (W-20, H-10).
                m.Translate(rec.Width - 10, rec.Height - 10)
                m.Scale(0.11, 0.11)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(0, -10)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(-10, 10)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 20 'Eck_unten_rechts_klein
                pfad = prg.pfade(1).Clone
                ' Same three-copy corner arrangement as case 19, with the smaller fixed scale
                ' 0.05.
                m.Translate(rec.Width - 10, rec.Height - 10)
                m.Scale(0.05, 0.05)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(0, -10)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(-10, 10)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 21 'Ecken
                pfad = prg.pfade(1).Clone
                ' One copy in each corner, each a fresh clone at scale 0.05: 2 units in from the
                ' top and left edges, 7 units in from the right and bottom edges.
                m.Translate(rec.Width - 7, rec.Height - 7)
                m.Scale(0.05, 0.05)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                pfad = prg.pfade(1).Clone
                m.Translate(2, 2)
                m.Scale(0.05, 0.05)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                pfad = prg.pfade(1).Clone
                m.Translate(2, rec.Height - 7)
                m.Scale(0.05, 0.05)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                pfad = prg.pfade(1).Clone
                m.Translate(rec.Width - 7, 2)
                m.Scale(0.05, 0.05)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

            Case 22 '8x8
                ' 8 x 8 grid: each column r gets a fresh clone at x = w/32 + r*w/8, then seven
                ' steps of h/8 down, for 64 fills in all.
                For r As Integer = 0 To 7
                    m.Reset()
                    pfad = prg.pfade(1).Clone
                    m.Translate(rec.Width / 16 * r * 2 + rec.Width / 16 / 2, rec.Height / 16 / 2)
                    m.Scale(rec.Width / 1600 * 1, rec.Height / 1600 * 1)
                    pfad.Transform(m)
                    gr.FillPath(myBrush, pfad)
                    For i As Integer = 1 To 7
                        m.Reset()
                        m.Translate(0, rec.Height / 16 * 2)
                        pfad.Transform(m)
                        gr.FillPath(myBrush, pfad)
                    Next
                Next
            Case 23 '4x8_links_oben
                m.Reset()
                pfad = prg.pfade(1).Clone
                ' Column of eight like case 17, but each shape is four times as wide (4/16 of the
                ' width).
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 * 4, rec.Height / 1600 * 1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                For i As Integer = 1 To 7
                    m.Reset()
                    m.Translate(0, rec.Height / 16 * 2)
                    pfad.Transform(m)
                    gr.FillPath(myBrush, pfad)
                Next
            Case 24 '4d8_oben_unten
                m.Reset()
                pfad = prg.pfade(1).Clone
                ' Two pairs of bars, each bar 3/16 wide and 1/16 tall. The left pair is at x =
                ' w/32 and the right pair at x = 25w/32; each pair starts at 12/32 of the height,
                ' with the second bar h/8 below the first.
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2 * 12)
                m.Scale(rec.Width / 1600 * 3, rec.Height / 1600 * 1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(0, rec.Height / 16 * 2)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

                m.Reset()
                pfad = prg.pfade(1).Clone
                m.Translate(rec.Width / 16 / 2 * 25, rec.Height / 16 / 2 * 12)
                m.Scale(rec.Width / 1600 * 3, rec.Height / 1600 * 1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(0, rec.Height / 16 * 2)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 25 '6x8_kreuz
                m.Reset()
                pfad = prg.pfade(1).Clone
                ' Two bars 2/16 wide at the top-left, with rows at h/32 and h/32 + h/8, and two
                ' more at x = 27w/32 from y = 25h/32 downward.
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 * 2, rec.Height / 1600 * 1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(0, rec.Height / 16 * 2)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

                m.Reset()
                pfad = prg.pfade(1).Clone
                m.Translate(rec.Width / 16 / 2 * 27, rec.Height / 16 / 2 * 25)
                m.Scale(rec.Width / 1600 * 2, rec.Height / 1600 * 1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(0, rec.Height / 16 * 2)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 26
                m.Reset()
                pfad = prg.pfade(1).Clone
                ' Ten bars, 15/16 wide and 1/16 tall; the first sits 1.5h/32 down and each
                ' following one 1.5h/16 lower.
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2 * 1.5)
                m.Scale(rec.Width / 1600 * 15, rec.Height / 1600 * 1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                For i As Integer = 1 To 9
                    m.Reset()
                    m.Translate(0, rec.Height / 16 * 1.5)
                    pfad.Transform(m)
                    gr.FillPath(myBrush, pfad)
                Next
            Case 27 'Kopfregister
                m.Reset()
                pfad = prg.pfade(1).Clone
                ' Three thin bars w/32 wide at x = w/32, 3w/32 and 5w/32, each starting h/32 down,
                ' with heights of 30/32, 25/32 and 20/32 of rec.
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                pfad = prg.pfade(1).Clone
                m.Translate(rec.Width / 16 / 2 * 3, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2, rec.Height / 1600 / 2 * 25)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                pfad = prg.pfade(1).Clone
                m.Translate(rec.Width / 16 / 2 * 5, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2, rec.Height / 1600 / 2 * 20)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 28 'Seitenregister
                m.Reset()
                pfad = prg.pfade(1).Clone
                ' Two thin bars at the right: one at 30/32 of the width and 30/32 tall, and one at
                ' 28/32 of the width, starting 3/32 down and 26/32 tall.
                m.Translate(rec.Width / 16 / 2 * 30, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                pfad = prg.pfade(1).Clone
                m.Translate(rec.Width / 16 / 2 * 28, rec.Height / 16 / 2 * 3)
                m.Scale(rec.Width / 1600 / 2, rec.Height / 1600 / 2 * 26)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

            Case 29 'Kreis Register
                m.Reset()
                ' Scale rec/1600/2*30 maps path coordinate 100 to 30/32 of rec, and the 1/32
                ' offset centres it, leaving a 1/32 margin on every side.
                pfad = prg.pfade(2).Clone
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2 * 30, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

            Case 30 'Kreis Register
                m.Reset()
                pfad = prg.pfade(3).Clone
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2 * 30, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 31 'Schlüssel Halter
                m.Reset()
                pfad = prg.pfade(3).Clone
                ' Wide, short shape: 1/16 in from the top-left, 28/32 of the width and 8/32 (a
                ' quarter) of the height.
                m.Translate(rec.Width / 16, rec.Height / 16)
                m.Scale(rec.Width / 1600 / 2 * 28, rec.Height / 1600 / 2 * 8)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

                'Kreis
            Case 32
                ' Same centred 30/32 placement as case 29, using a later path.
                m.Reset()
                pfad = prg.pfade(4).Clone
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2 * 30, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

            Case 33
                m.Reset()
                pfad = prg.pfade(4).Clone
                ' Strip 4/32 (one eighth) of the width starting at x = w/32, full height.
                m.Translate(rec.Width / 16 / 2, 0)
                m.Scale(rec.Width / 1600 / 2 * 4, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 34
                m.Reset()
                pfad = prg.pfade(5).Clone
                m.Translate(rec.Width / 16 / 2, 0)
                m.Scale(rec.Width / 1600 / 2 * 4, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 35
                m.Reset()
                pfad = prg.pfade(5).Clone
                ' Offset by -w/8 and a quarter wide, so the shape spans -w/8 to w/8 and its left
                ' half falls outside the clip.
                m.Translate(-rec.Width / 16 / 2 * 4, 0)
                m.Scale(rec.Width / 1600 / 2 * 8, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 36
                m.Reset()
                pfad = prg.pfade(6).Clone
                m.Translate(-rec.Width / 16 / 2 * 4, 0)
                m.Scale(rec.Width / 1600 / 2 * 8, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 37 'spitze_oben
                m.Reset()
                pfad = prg.pfade(6).Clone
                ' Full width and 1/8 of the height, moved up by h/16, so the upper half of the
                ' shape lies above rec and is clipped.
                m.Translate(0, -rec.Height / 16 / 2 * 2)
                m.Scale(rec.Width / 100, rec.Height / 1600 / 2 * 4)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 38 'spitze_mitte
                m.Reset()
                pfad = prg.pfade(6).Clone
                ' Band starting at 10/32 of the height, 10/32 tall, ending at 20/32.
                m.Translate(0, rec.Height / 16 / 2 * 10)
                m.Scale(rec.Width / 100, rec.Height / 1600 / 2 * 10)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 39 'spitze_unten
                m.Reset()
                pfad = prg.pfade(6).Clone
                ' Starts at 28/32 of the height and is 10/32 tall, so its lower 6/32 falls below
                ' rec and is clipped.
                m.Translate(0, rec.Height / 16 / 2 * 28)
                m.Scale(rec.Width / 100, rec.Height / 1600 / 2 * 10)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 40
                m.Reset()
                pfad = prg.pfade(6).Clone
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2 * 30, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 41
                m.Reset()
                pfad = prg.pfade(6).Clone
                ' Three copies at fixed scale 0.1 down the left side, 5 units in: at the top,
                ' around mid-height, and 15 units above the bottom.
                m.Translate(5, 5)
                m.Scale(0.1, 0.1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

                m.Reset()
                pfad = prg.pfade(6).Clone
                m.Translate(5, rec.Height - 15)
                m.Scale(0.1, 0.1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                pfad = prg.pfade(6).Clone
                m.Translate(5, rec.Height / 2 - 5)
                m.Scale(0.1, 0.1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 42
                m.Reset()
                pfad = prg.pfade(7).Clone
                m.Translate(5, 5)
                m.Scale(0.1, 0.1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

                m.Reset()
                pfad = prg.pfade(7).Clone
                m.Translate(5, rec.Height - 15)
                m.Scale(0.1, 0.1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                pfad = prg.pfade(7).Clone
                m.Translate(5, rec.Height / 2 - 5)
                m.Scale(0.1, 0.1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 43
                m.Reset()
                pfad = prg.pfade(7).Clone
                ' Fixed-size shape at the bottom-right, inset by Textrand plus 10 units.
                m.Translate(rec.Width - 10 - My.Settings.Textrand, rec.Height - 10 - My.Settings.Textrand)
                m.Scale(0.1, 0.1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 44
                m.Reset()
                pfad = prg.pfade(7).Clone
                m.Translate(rec.Width / 16 / 2, 0)
                m.Scale(rec.Width / 1600 / 2 * 4, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 45
                m.Reset()
                pfad = prg.pfade(7).Clone
                m.Translate(-rec.Width / 16 / 2 * 4, 0)
                m.Scale(rec.Width / 1600 / 2 * 8, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                'Lustig
            Case 46
                pfad = prg.pfade(7).Clone
                ' Row of eight like case 16, but placed along 29/32 of the height.
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2 * 29)
                m.Scale(rec.Width / 1600 * 1, rec.Height / 1600 * 1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 16 * 2, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 16 * 2, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 16 * 2, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 16 * 2, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 16 * 2, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 16 * 2, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                m.Translate(rec.Width / 16 * 2, 0)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 47
                m.Reset()
                pfad = prg.pfade(7).Clone
                ' Full width and exactly rec's height, shifted up by h/2, so only the lower half
                ' of the shape shows, in the top half of rec.
                m.Translate(0, -rec.Height / 16 / 2 * 16)
                m.Scale(rec.Width / 100, rec.Height / 1600 / 2 * 32)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 48
                m.Reset()
                pfad = prg.pfade(7).Clone
                ' Two copies 1.5 times rec's height: the first is shifted up by 0.75h and the
                ' second starts at h - 24h/32 = h/4, so each is partly clipped.
                m.Translate(0, -rec.Height / 16 / 2 * 24)
                m.Scale(rec.Width / 100, rec.Height / 1600 / 2 * 48)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                pfad = prg.pfade(7).Clone
                m.Translate(0, rec.Height - rec.Height / 16 / 2 * 24)
                m.Scale(rec.Width / 100, rec.Height / 1600 / 2 * 48)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

            Case 49
                m.Reset()
                pfad = prg.pfade(7).Clone
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2 * 30, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 50
                m.Reset()
                pfad = prg.pfade(8).Clone
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2 * 30, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 51
                m.Reset()
                pfad = prg.pfade(9).Clone
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2 * 30, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 52
                m.Reset()
                pfad = prg.pfade(9).Clone
                ' At 24/32 of the width, 15/32 wide and 30/32 tall, so the right 7/32 of the shape
                ' is clipped.
                m.Translate(rec.Width / 16 / 2 * 24, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2 * 15, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 53
                m.Reset()
                pfad = prg.pfade(9).Clone
                m.Translate(rec.Width / 16 / 2 * 27, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2 * 15, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 54
                m.Reset()
                pfad = prg.pfade(10).Clone
                ' At 27/32 across and 20/32 down with the same 15/32 x 30/32 size, so most of the
                ' shape lies outside rec.
                m.Translate(rec.Width / 16 / 2 * 27, rec.Height / 16 / 2 * 20)
                m.Scale(rec.Width / 1600 / 2 * 15, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 55
                m.Reset()
                pfad = prg.pfade(11).Clone
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2 * 30, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 56
                m.Reset()
                pfad = prg.pfade(12).Clone
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2 * 30, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 57
                m.Reset()
                pfad = prg.pfade(14).Clone
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2 * 30, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 58
                m.Reset()
                pfad = prg.pfade(17).Clone
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2)
                m.Scale(rec.Width / 1600 / 2 * 30, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

            Case 59
                m.Reset()
                pfad = prg.pfade(17).Clone
                m.Translate(rec.Width / 16 / 2, rec.Height / 16 / 2 * 24)
                m.Scale(rec.Width / 1600 / 2 * 30, rec.Height / 1600 / 2 * 30)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 60
                m.Reset()
                pfad = prg.pfade(17).Clone
                ' Small shape, 5/32 of rec in each direction, at 26/32 across and 2/32 down.
                m.Translate(rec.Width / 16 / 2 * 26, rec.Height / 16 / 2 * 2)
                m.Scale(rec.Width / 1600 / 2 * 5, rec.Height / 1600 / 2 * 5)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 61 'ecke_oben
                m.Reset()
                pfad = prg.pfade(17).Clone
                ' Full width and 5/32 tall, moved up by h/16, so part of it is clipped at the top.
                m.Translate(0, -rec.Height / 16 / 2 * 2)
                m.Scale(rec.Width / 100, rec.Height / 1600 / 2 * 5)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 62 'ecke_unten
                m.Reset()
                pfad = prg.pfade(17).Clone
                ' The horizontal offset is taken from rec.Height (-h/2), so where this shape sits
                ' across the label depends on the label's height.
                m.Translate(-rec.Height / 16 / 2 * 16, rec.Height / 16 / 2 * 27)
                m.Scale(rec.Width / 100, rec.Height / 1600 / 2 * 5)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 63
                m.Reset()
                pfad = prg.pfade(18).Clone
                m.Translate(0, 0)
                ' Left strip 2/16 (one eighth) wide over the full height.
                m.Scale(rec.Width / 1600 * 2, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 64
                m.Reset()
                pfad = prg.pfade(18).Clone
                ' A quarter of the width over the full height, moved up by half the height.
                m.Translate(0, -rec.Height / 2)
                m.Scale(rec.Width / 1600 * 4, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 65 'Logo links und rechts
                m.Reset()
                pfad = prg.pfade(19).Clone
                m.Translate(0, 0)
                ' Two full-height strips an eighth wide: one at the left edge and one running from
                ' 14/16 of the width to the right edge.
                m.Scale(rec.Width / 1600 * 2, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                pfad = prg.pfade(19).Clone
                m.Translate(rec.Width / 16 * 14, 0)
                m.Scale(rec.Width / 1600 * 2, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 66 'Logo_verlauf
                m.Reset()
                pfad = prg.pfade(19).Clone
                ' Runs from 1/16 to 15/16 of the width but is only 1/16 of the height tall.
                m.Translate(rec.Width / 16, 0)
                m.Scale(rec.Width / 1600 * 14, rec.Height / 1600)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 67
                m.Reset()
                pfad = prg.pfade(20).Clone
                ' Fixed scale 0.2 at the right edge, 20 units in, around mid-height; case 68
                ' doubles the vertical scale and sits at the bottom-right corner.
                m.Translate(rec.Width - 20, rec.Height / 2 - 10)
                m.Scale(0.2, 0.2)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 68
                m.Reset()
                pfad = prg.pfade(20).Clone
                m.Translate(rec.Width - 20, rec.Height - 20)
                m.Scale(0.2, 0.4)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 69 'Flag rechts
                m.Reset()
                pfad = prg.pfade(21).Clone
                ' Fixed scale near the left edge around mid-height; case 70 keeps the narrow fixed
                ' width but stretches over the full height.
                m.Translate(2, rec.Height / 2 - 10)
                m.Scale(0.15, 0.2)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 70 'Flag mitte
                m.Reset()
                pfad = prg.pfade(21).Clone
                m.Translate(0, 0)
                m.Scale(0.15, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 71
                m.Reset()
                pfad = prg.pfade(21).Clone
                ' Spans the width between the Textrand margins at a fixed height scale, 13 units
                ' above the bottom. For example, rec 60 wide with Textrand 3 gives scale 0.54, so
                ' path x 0 to 100 lands at 3 to 57.
                m.Translate(My.Settings.Textrand, rec.Height - 13)
                m.Scale((rec.Width - 2 * My.Settings.Textrand) / 100, 0.1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 72
                m.Reset()
                pfad = prg.pfade(22).Clone
                ' Same margin-to-margin width as case 71, placed at the top with a fixed thin
                ' height.
                m.Translate(My.Settings.Textrand, 0)
                m.Scale((rec.Width - 2 * My.Settings.Textrand) / 100, 0.08)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 73
                m.Reset()
                pfad = prg.pfade(24).Clone
                ' Margin-to-margin width over the full height.
                m.Translate(My.Settings.Textrand, 0)
                m.Scale((rec.Width - 2 * My.Settings.Textrand) / 100, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

            Case 74
                m.Reset()
                pfad = prg.pfade(25).Clone
                ' Fills the box inside the Textrand margin on all sides; for example, a 60 x 30
                ' rec with Textrand 3 is scaled by 0.54 and 0.24.
                m.Translate(My.Settings.Textrand, My.Settings.Textrand)
                m.Scale((rec.Width - 2 * My.Settings.Textrand) / 100, (rec.Height - 2 * My.Settings.Textrand) / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 75
                m.Reset()
                pfad = prg.pfade(26).Clone
                m.Translate(My.Settings.Textrand, My.Settings.Textrand)
                m.Scale((rec.Width - 2 * My.Settings.Textrand) / 100, (rec.Height - 2 * My.Settings.Textrand) / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 76
                m.Reset()
                pfad = prg.pfade(26).Clone
                ' Fixed size at the bottom-right, inset by Textrand plus 20.
                m.Translate(rec.Width - My.Settings.Textrand - 20, rec.Height - My.Settings.Textrand - 20)
                m.Scale(0.2, 0.2)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 77
                m.Reset()
                pfad = prg.pfade(26).Clone
                ' Fixed narrow width starting 10 units left of rec, stretched over the full
                ' height.
                m.Translate(-10, 0)
                m.Scale(0.2, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 78
                m.Reset()
                pfad = prg.pfade(26).Clone
                ' Uniform scale h/100 in both axes with an offset of -h/2, so path point (50, 50)
                ' lands on rec's top-left corner and smaller coordinates are clipped.
                m.Translate(-rec.Height / 2, -rec.Height / 2)
                m.Scale(rec.Height / 100, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 79
                m.Reset()
                pfad = prg.pfade(26).Clone
                ' Inset 20 units from the left and right, with a fixed height scale, 10 units
                ' above the bottom edge.
                m.Translate(20, rec.Height - 10)
                m.Scale((rec.Width - 40) / 100, 0.2)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 80
                m.Reset()
                pfad = prg.pfade(27).Clone
                ' Two fixed-size copies at the left: one shifted 10 units above the top, the other
                ' 10 units above the bottom.
                m.Translate(0, -10)
                m.Scale(0.4, 0.2)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                pfad = prg.pfade(27).Clone
                m.Translate(0, rec.Height - 10)
                m.Scale(0.4, 0.2)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 81
                m.Reset()
                pfad = prg.pfade(28).Clone
                m.Translate(20, rec.Height - 10)
                m.Scale((rec.Width - 40) / 100, 0.2)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 82
                m.Reset()
                pfad = prg.pfade(28).Clone
                m.Translate(-10, 0)
                m.Scale(0.2, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 83
                m.Reset()
                pfad = prg.pfade(28).Clone
                m.Translate(rec.Width - My.Settings.Textrand - 20, rec.Height - My.Settings.Textrand - 20)
                m.Scale(0.2, 0.2)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 84
                m.Reset()
                pfad = prg.pfade(28).Clone
                ' Full rec scale, moved up by 20 units.
                m.Translate(0, -20)
                m.Scale(rec.Width / 100, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 85
                m.Reset()
                pfad = prg.pfade(28).Clone
                m.Translate(My.Settings.Textrand, My.Settings.Textrand)
                m.Scale((rec.Width - 2 * My.Settings.Textrand) / 100, (rec.Height - 2 * My.Settings.Textrand) / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 86
                m.Reset()
                pfad = prg.pfade(29).Clone
                m.Translate(My.Settings.Textrand, My.Settings.Textrand)
                m.Scale((rec.Width - 2 * My.Settings.Textrand) / 100, (rec.Height - 2 * My.Settings.Textrand) / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 87
                m.Reset()
                pfad = prg.pfade(29).Clone
                m.Translate(0, 0)
                m.Scale(rec.Width / 100, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 88
                m.Reset()
                pfad = prg.pfade(29).Clone
                ' Fixed scale 0.3 maps path coordinate 100 to 30, so with y = H - 30 the shape's
                ' box ends exactly at the bottom edge, at the left.
                m.Translate(0, rec.Height - 30)
                m.Scale(0.3, 0.3)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 89
                m.Reset()
                pfad = prg.pfade(30).Clone
                m.Translate(0, 0)
                m.Scale(rec.Width / 100, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 90
                m.Reset()
                pfad = prg.pfade(31).Clone
                m.Translate(0, 0)
                m.Scale(rec.Width / 100, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 91 'Lasche
                m.Reset()
                pfad = prg.pfade(31).Clone
                ' Narrow tab: scale 0.15 maps 100 to 15 units, so the shape runs from x = 3 to 18
                ' over the full height; cases 92 and 93 do the same with other paths.
                m.Translate(3, 0)
                m.Scale(0.15, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 92 'Lasche a4
                m.Reset()
                pfad = prg.pfade(32).Clone
                m.Translate(3, 0)
                m.Scale(0.15, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 93 'Lasche_a5
                m.Reset()
                pfad = prg.pfade(33).Clone
                m.Translate(3, 0)
                m.Scale(0.15, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 94
                m.Reset()
                pfad = prg.pfade(33).Clone
                ' Scale 0.2 maps 100 to 20, so starting at W/2 - 10 centres the shape
                ' horizontally; vertically it runs from H - 15 to H - 5.
                m.Translate(rec.Width / 2 - 10, rec.Height - 15)
                m.Scale(0.2, 0.1)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 95
                m.Reset()
                pfad = prg.pfade(33).Clone
                ' Scale 0.16 maps 100 to 16, so y = H/2 - 8 centres each copy vertically; the left
                ' copy spans 5 to 21 and the right one W - 20 to W - 4.
                m.Translate(5, rec.Height / 2 - 8)
                m.Scale(0.16, 0.16)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                pfad = prg.pfade(33).Clone
                m.Translate(rec.Width - 5 - 15, rec.Height / 2 - 8)
                m.Scale(0.16, 0.16)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 96 'Winkel_links
                m.Reset()
                pfad = prg.pfade(34).Clone
                m.Translate(5, rec.Height / 2 - 8)
                m.Scale(0.16, 0.16)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 97 'Steg_links
                m.Reset()
                pfad = prg.pfade(34).Clone
                ' Full-height strip 15 units wide starting at x = 5.
                m.Translate(5, 0)
                m.Scale(0.15, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 98 'Doppel_steg_links_rechts
                m.Reset()
                pfad = prg.pfade(34).Clone
                m.Translate(5, 0)
                m.Scale(0.15, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
                m.Reset()
                pfad = prg.pfade(34).Clone
                ' Right-hand copy from W - 20 to W - 5, mirroring the left strip's 5-unit distance
                ' from its edge.
                m.Translate(rec.Width - 20, 0)
                m.Scale(0.15, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

            Case 99
                m.Reset()
                pfad = prg.pfade(35).Clone
                ' Same 15-unit full-height strip as case 97 with another path; case 100 does the
                ' same.
                m.Translate(5, 0)
                m.Scale(0.15, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)
            Case 100
                m.Reset()
                pfad = prg.pfade(36).Clone
                m.Translate(5, 0)
                m.Scale(0.15, rec.Height / 100)
                pfad.Transform(m)
                gr.FillPath(myBrush, pfad)

        End Select
        ' The clip is removed before returning because gr belongs to the caller, whose later
        ' drawing would otherwise be limited to rec.
        gr.ResetClip()
        ' The brushes, the attributes and a cropped copy are this call's own; Muster is the caller's.
        tb.Dispose()
        sb.Dispose()
        lgb.Dispose()
        att.Dispose()
        If bmp IsNot Muster Then bmp.Dispose()
    End Sub

    ''' <summary>
    ''' Draws one complete label onto gr in millimetre units: background, pattern, picture, title
    ''' and subtitle, three freely placed texts and, on unlicensed prints, a notice. For the preview
    ''' the drawing is scaled by Zoom. For printing it is unscaled and clipped to the label, and the
    ''' background and pattern are extended by the overprint margins. It also records the free
    ''' texts' rectangles in prg and may redirect one element into bmpverschieben, as chosen by
    ''' verschieben.
    ''' </summary>
    Sub paintLabel(ByVal gr As System.Drawing.Graphics, ByVal nr As Integer)
        gr.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        gr.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        gr.PageUnit = System.Drawing.GraphicsUnit.Millimeter

        Dim ft As Font = My.Settings.Font
        Dim ftKlein As Font = My.Settings.FontKlein
        Dim rec, recText As RectangleF
        ' brushText and brushTextKlein start from Textfarbe and Textfarbe2; each is replaced
        ' further down when its gradient flag is off.
        Dim brushText As New System.Drawing.SolidBrush(My.Settings.Textfarbe)
        Dim brushTextKlein As New System.Drawing.SolidBrush(My.Settings.Textfarbe2)
        Dim h1, h2 As Single
        Dim stf As New StringFormat
        Dim t1 As String = ""
        Dim t2 As String = ""
        Dim t3 As String = ""

        Dim title As String = ""
        Dim subtitle As String = ""
        Dim sb1, sb2, sb3 As Brush
        Dim myMode As LinearGradientMode
        Dim stfb As New StringFormat


        ' nr picks one of four stored text sets. Any other value leaves the title, the subtitle
        ' and the three free texts empty, so only the background, pattern and picture are drawn.
        Select Case nr
            Case 1
                title = My.Settings.Titel
                subtitle = My.Settings.Beschreibung
                t1 = My.Settings.FreierText1
                t2 = My.Settings.FreierText2
                t3 = My.Settings.FreierText3
            Case 2
                title = My.Settings.Titelb
                subtitle = My.Settings.Beschreibungb
                t1 = My.Settings.FreierText1b
                t2 = My.Settings.FreierText2b
                t3 = My.Settings.FreierText3b
            Case 3
                title = My.Settings.Titelc
                subtitle = My.Settings.Beschreibungc
                t1 = My.Settings.FreierText1c
                t2 = My.Settings.FreierText2c
                t3 = My.Settings.FreierText3c
            Case 4
                title = My.Settings.Titeld
                subtitle = My.Settings.Beschreibungd
                t1 = My.Settings.FreierText1d
                t2 = My.Settings.FreierText2d
                t3 = My.Settings.FreierText3d
        End Select

        ' rec is the whole label, starting at the origin, in millimetres.
        rec.X = 0
        rec.Y = 0
        rec.Width = My.Settings.Breite
        rec.Height = My.Settings.Höhe

        ' recText is the label minus the Textrand margin on each side; for example, Breite 70,
        ' Höhe 30 and Textrand 5 give (5, 5, 60, 20).
        recText.X = My.Settings.Textrand
        recText.Y = My.Settings.Textrand
        recText.Width = My.Settings.Breite - 2 * My.Settings.Textrand
        recText.Height = My.Settings.Höhe - 2 * My.Settings.Textrand
        'Überdruck berücksichtigen beim Drucken...
        If (prg.drucken And (My.Settings.ÜberdruckX > 0 Or My.Settings.ÜberdruckY > 0)) Then
            ' Overprint when printing: the origin moves up and left by the overprint and rec grows
            ' by twice that amount, so the background and pattern cover the label plus a margin
            ' all round. For example, Breite 70 with ÜberdruckX 2 covers -2 to 72 mm in label
            ' coordinates.
            gr.TranslateTransform(-My.Settings.ÜberdruckX, -My.Settings.ÜberdruckY)
            rec.Width = rec.Width + 2 * My.Settings.ÜberdruckX
            rec.Height = rec.Height + 2 * My.Settings.ÜberdruckY
        ElseIf Not prg.drucken Then
            'nicht drucken dann skalieren
            gr.ScaleTransform(prg.Zoom, prg.Zoom)
        End If

        ' The preview is scaled by the same Zoom that createBitmaps used for the bitmap size.
        ' Printing stays in plain millimetres and is clipped to rec, so the background and pattern
        ' do not spill beyond the label or its overprint.
        If prg.drucken Then gr.SetClip(rec)

        ' HintergrundArt 1 fills a solid colour, 2 a gradient in the stored direction and 3 the
        ' background image; any other value leaves whatever was there, which is white in the
        ' preview.
        Select Case My.Settings.HintergrundArt
            Case 1 'Einfarbig
                gr.FillRectangle(New SolidBrush(My.Settings.Hintergrundfarbe), rec)
            Case 2 ' Farbverlauf
                Dim myMode1 As LinearGradientMode
                myMode1 = My.Settings.HintergrundFarbüberlaufRichtung
                gr.FillRectangle(New System.Drawing.Drawing2D.LinearGradientBrush(rec, My.Settings.Hintergrundfarbe, My.Settings.HintergrundFarbüberlauf, myMode1), rec)
            Case 3
                Try
                    'Bild
                    If Not IsNothing(prg.bildHintergrund) Then
                        ' Cover fit from the top-left: the image is scaled so one side matches rec
                        ' and the other overflows. For example, rec 70 x 30 (2.33) and a square
                        ' image give 70 x 70, with the part below 30 falling outside the label.
                        ' Sizes are rounded to whole units, and any exception is ignored.
                        Dim rect As Rectangle
                        Dim bildIST As Single = prg.bildHintergrund.Width / prg.bildHintergrund.Height
                        If bildIST < rec.Width / rec.Height Then
                            rect.Width = CInt(rec.Width)
                            rect.Height = CInt(rect.Width / bildIST)
                        Else
                            rect.Height = CInt(rec.Height)
                            rect.Width = CInt(rect.Height * bildIST)
                        End If
                        rect.X = CInt(rec.X)
                        rect.Y = CInt(rec.Y)

                        gr.DrawImage(prg.bildHintergrund, rect)
                    End If
                Catch ex As Exception

                End Try
        End Select


        Try
            ' Pattern source: Musterart 3 uses bildMuster, any other positive value loads the
            ' fixed first pattern file, and 0 loads the file numbered by MusterBild (7 gives
            ' SF_Muster0007.jpg). MusterBild 0 draws no pattern. The file name is appended
            ' directly to PfadMuster, so PfadMuster must end with a path separator.
            If My.Settings.Musterart = 3 Then
                Try
                    'Muster auf Container
                    If Not IsNothing(prg.bildMuster) Then
                        ' Musterart 3 falls through paintMuster's brush selection, so bildMuster
                        ' is always drawn as a texture with hue, transparency and gamma applied; a
                        ' failed cast or draw is silently skipped.
                        paintMuster(gr, rec, My.Settings.MusterSchnitt, CType(prg.bildMuster, Bitmap), False)
                    End If
                Catch ex As Exception
                End Try
            Else
                If My.Settings.Musterart > 0 Then
                    ' Using disposes the loaded file after drawing; if paintMuster makes a cropped
                    ' copy, it disposes that copy itself.
                    Using bild As New Bitmap(prg.PfadMuster & "SF_Muster0001.jpg")
                        paintMuster(gr, rec, My.Settings.MusterSchnitt, bild, False)
                    End Using
                Else
                    If My.Settings.MusterBild > 0 Then
                        Using bild As New Bitmap(prg.PfadMuster & "SF_Muster" & My.Settings.MusterBild.ToString("0000") & ".jpg")
                            paintMuster(gr, rec, My.Settings.MusterSchnitt, bild, False)
                        End Using
                    End If
                End If
            End If

        Catch ex As Exception
            ' A missing or unreadable pattern file shows its message, and drawing continues with
            ' the picture and the texts.
            MessageBox.Show(ex.Message)
        End Try

        'Überdruck berücksichtigen beim Drucken...
        If (prg.drucken And (My.Settings.ÜberdruckX > 0 Or My.Settings.ÜberdruckY > 0)) Then
            ' Undoes the overprint shift so the picture and texts are placed in plain label
            ' coordinates; the clip to the enlarged rec stays in force.
            gr.TranslateTransform(My.Settings.ÜberdruckX, My.Settings.ÜberdruckY)
        End If

        'Bild einfügen
        With FormMain
            If Not IsNothing(prg.Bild) Then
                'Bild verhältnis vertikal oder horizontal...
                Dim bildIST As Single = prg.Bild.Width / prg.Bild.Height
                ' Bildgröße is rewritten on every paint as the width between the margins, and the
                ' picture fits that size by its longer side. For example, Breite 70 and Textrand 5
                ' give 60, so a 200 x 100 picture becomes 60 x 30 and a 100 x 200 picture becomes
                ' 30 x 60.
                My.Settings.Bildgröße = My.Settings.Breite - 2 * My.Settings.Textrand
                If bildIST > 1 Then
                    'horizontal
                    recBild.Width = My.Settings.Bildgröße
                    recBild.Height = My.Settings.Bildgröße / bildIST
                Else
                    'vertikal
                    recBild.Width = My.Settings.Bildgröße * bildIST
                    recBild.Height = My.Settings.Bildgröße
                End If

                'X-Position
                recBild.X = My.Settings.Breite - My.Settings.Textrand - recBild.Width
                'Y-Position
                If Not My.Settings.Gedreht Then
                    ' The picture's right edge always sits on the right margin, and its vertical
                    ' position follows Textausrichtung. When unrotated, values 1 to 3 put it
                    ' against the bottom margin; when rotated, values 1, 4 and 7 do. Every other
                    ' value puts it at the top margin.
                    Select Case My.Settings.Textausrichtung
                        Case 1, 2, 3 : recBild.Y = My.Settings.Höhe - My.Settings.Textrand - recBild.Height
                        Case Else : recBild.Y = My.Settings.Textrand
                    End Select
                Else
                    Select Case My.Settings.Textausrichtung
                        Case 1, 4, 7 : recBild.Y = My.Settings.Höhe - My.Settings.Textrand - recBild.Height
                        Case Else : recBild.Y = My.Settings.Textrand
                    End Select
                End If
                gr.DrawImage(prg.Bild, recBild)
            End If


            ' The alignment setting is read as a 3 x 3 keypad: 1, 4 and 7 align left, 2, 5 and 8
            ' centre, and 3, 6 and 9 align right; other values keep StringFormat's default of
            ' Near.
            Select Case My.Settings.Textausrichtung
                Case 1, 4, 7 : stf.Alignment = StringAlignment.Near
                Case 2, 5, 8 : stf.Alignment = StringAlignment.Center
                Case 3, 6, 9 : stf.Alignment = StringAlignment.Far
            End Select

            ' With the gradient flag on, the Textfarbe brush created earlier stays in use;
            ' otherwise a FontFarbe brush replaces it. The small font is handled the same way just
            ' below.
            If My.Settings.FontFarbverlauf Then
            Else
                brushText = New SolidBrush(My.Settings.FontFarbe)
            End If

            If My.Settings.FontKleinFarbverlauf Then
            Else
                brushTextKlein = New SolidBrush(My.Settings.FontKleinFarbe)
            End If

            ' bmpverschieben is recreated at the current zoomed label size unless verschieben is
            ' 3, which keeps its existing content.
            If verschieben <> 3 Then
                If Not IsNothing(bmpverschieben) Then bmpverschieben.Dispose()
                bmpverschieben = New Bitmap(CInt(My.Settings.Breite * prg.mmX * prg.Zoom), CInt(My.Settings.Höhe * prg.mmY * prg.Zoom))
            End If

            Dim gr2 As System.Drawing.Graphics
            ' gr2 draws into bmpverschieben with the preview setup (millimetres and Zoom) but
            ' without the overprint shift or clip, so redirected elements line up with the
            ' preview.
            gr2 = System.Drawing.Graphics.FromImage(prg.bmpverschieben) 'Bild vom Hintergrund
            gr2.PageUnit = System.Drawing.GraphicsUnit.Millimeter
            gr2.ScaleTransform(prg.Zoom, prg.Zoom)
            gr2.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighSpeed
            gr2.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit

            Dim gr1 As Graphics
            ' gr1 is the target for the title and subtitle: bmpverschieben's Graphics when
            ' verschieben is 1, otherwise the caller's gr. The free-text blocks below reassign it.
            If verschieben = 1 Then
                gr1 = gr2
            Else
                gr1 = gr
            End If

            ' Tab stops every 10 units (millimetres here), so tabs in the texts line up in
            ' columns.
            Dim TabStops() As Single = {10, 10, 10, 10, 10, 10}
            stf.SetTabStops(0, TabStops)
            If Not My.Settings.Gedreht Then

                ' h1 is the wrapped title height within the text box, plus a quarter of one line
                ' of the title font as spacing; h2 is the wrapped subtitle height.
                h1 = gr1.MeasureString(title, ft, recText.Size, stf).Height
                h1 = h1 + gr1.MeasureString("F", ft, recText.Size, stf).Height / 4 'Font-Zwischenraum
                h2 = gr1.MeasureString(subtitle, ftKlein, recText.Size, stf).Height

                ' Vertical placement of the title block, with Y growing downward: 1 to 3 leave it
                ' at the top margin, 4 to 6 move it down by half the free space and 7 to 9 by all
                ' of it. For example, a box 20 high at Y 5 with h1 + h2 = 8 gives Y 11 or Y 17.
                ' The height is then widened to Höhe - Textrand so the text is not cut at the box
                ' edge.
                Select Case My.Settings.Textausrichtung
                    Case 1 : recText.Height = My.Settings.Höhe - My.Settings.Textrand 'Unten
                    Case 3 : recText.Height = My.Settings.Höhe - My.Settings.Textrand 'Unten
                    Case 2 : recText.Height = My.Settings.Höhe - My.Settings.Textrand 'Unten
                    Case 4 : recText.Y = recText.Y + (recText.Height / 2 - (h1 + h2) / 2) 'Mitte
                        recText.Height = My.Settings.Höhe - My.Settings.Textrand
                    Case 6 : recText.Y = recText.Y + (recText.Height / 2 - (h1 + h2) / 2) 'Mitte
                        recText.Height = My.Settings.Höhe - My.Settings.Textrand
                    Case 5 : recText.Y = recText.Y + (recText.Height / 2 - (h1 + h2) / 2) 'Mitte
                        recText.Height = My.Settings.Höhe - My.Settings.Textrand
                    Case 7 : recText.Y = recText.Y + (recText.Height - (h1 + h2)) 'Oben
                        recText.Height = My.Settings.Höhe - My.Settings.Textrand
                    Case 9 : recText.Y = recText.Y + (recText.Height - (h1 + h2)) 'Oben
                        recText.Height = My.Settings.Höhe - My.Settings.Textrand
                    Case 8 : recText.Y = recText.Y + (recText.Height - (h1 + h2)) 'Oben
                        recText.Height = My.Settings.Höhe - My.Settings.Textrand
                End Select



                ' The title is drawn first, then the subtitle directly below it; each step moves
                ' the box down and shrinks it by the height just used.
                gr1.DrawString(title, ft, brushText, recText, stf)
                recText.Y = recText.Y + h1
                recText.Height = recText.Height - h1
                gr1.DrawString(subtitle, ftKlein, brushTextKlein, recText, stf)
                recText.Y = recText.Y + h2
                recText.Height = recText.Height - h2

            Else
                ' Rotated text runs along the label's height, so the wrapping width comes from
                ' recText.Height, and recText3 swaps width and height.
                Dim recText2 As RectangleF
                recText2.Width = recText.Height
                h1 = gr1.MeasureString(title, ft, recText2.Size, stf).Height
                h1 = h1 + gr1.MeasureString("F", ft, recText2.Size, stf).Height / 4 'Font-Zwischenraum
                h2 = gr1.MeasureString(subtitle, ftKlein, recText2.Size, stf).Height

                Dim recText3 As RectangleF
                recText3.X = My.Settings.Textrand
                recText3.Y = My.Settings.Textrand
                recText3.Width = recText.Height
                recText3.Height = recText.Width

                ' Same three vertical placements as in the unrotated case, measured across the
                ' label's width, because that is the rotated frame's vertical axis.
                Select Case My.Settings.Textausrichtung
                    Case 1 : recText3.Height = My.Settings.Breite - My.Settings.Textrand
                    Case 3 : recText3.Height = My.Settings.Breite - My.Settings.Textrand
                    Case 2 : recText3.Height = My.Settings.Breite - My.Settings.Textrand
                    Case 4 : recText3.Y = recText3.Y + (recText3.Height / 2 - (h1 + h2) / 2) 'Mitte
                        recText3.Height = My.Settings.Breite - My.Settings.Textrand
                    Case 6 : recText3.Y = recText3.Y + (recText3.Height / 2 - (h1 + h2) / 2) 'Mitte
                        recText3.Height = My.Settings.Breite - My.Settings.Textrand
                    Case 5 : recText3.Y = recText3.Y + (recText3.Height / 2 - (h1 + h2) / 2) 'Mitte
                        recText3.Height = My.Settings.Breite - My.Settings.Textrand
                    Case 7 : recText3.Y = recText3.Y + (recText3.Height - (h1 + h2)) 'Oben
                        recText3.Height = My.Settings.Breite - My.Settings.Textrand
                    Case 9 : recText3.Y = recText3.Y + (recText3.Height - (h1 + h2)) 'Oben
                        recText3.Height = My.Settings.Breite - My.Settings.Textrand
                    Case 8 : recText3.Y = recText3.Y + (recText3.Height - (h1 + h2)) 'Oben
                        recText3.Height = My.Settings.Breite - My.Settings.Textrand
                End Select
                ' Translating to Breite and then rotating 90 degrees maps a rotated point (x, y)
                ' to label point (Breite - y, x). Text therefore runs top to bottom, and
                ' recText3.Y is measured leftward from the right edge; for example, Y = Textrand
                ' puts the first line's top at Breite - Textrand.
                gr1.TranslateTransform(My.Settings.Breite, 0)
                gr1.RotateTransform(90)
                gr1.DrawString(title, ft, brushText, recText3, stf)
                recText3.Y = recText3.Y + h1 : recText3.Height = recText3.Height - h1
                gr1.DrawString(subtitle, ftKlein, brushTextKlein, recText3, stf)
                recText3.Y = recText3.Y + h2 : recText3.Height = recText3.Height - h2
                ' Undone in reverse order so the free texts below are drawn unrotated, on
                ' whichever Graphics gr1 points to.
                gr1.RotateTransform(-90)
                gr1.TranslateTransform(-My.Settings.Breite, 0)
            End If

            'Freier Text 1
            If t1 <> "" Then

                ' Free text 1 is placed at its own stored position in label millimetres,
                ' independent of the alignment setting, and wraps within recText.Width.
                myMode = My.Settings.FontFrei1FarbverlaufRichtung
                If My.Settings.FontFrei1Farbverlauf Then
                    ' The gradient spans the text's measured box, so it runs across the text
                    ' itself rather than across the whole label.
                    sb1 = New Drawing2D.LinearGradientBrush(New RectangleF(My.Settings.FontFrei1PositionX, My.Settings.FontFrei1PositionY, gr.MeasureString(t1, My.Settings.FontFrei1, recText.Width, stfb).Width, gr.MeasureString(t1, My.Settings.FontFrei1, recText.Width, stfb).Height), My.Settings.FontFrei1Farbe, My.Settings.FontFrei1FarbverlaufFarbe, myMode)
                Else
                    sb1 = New SolidBrush(My.Settings.FontFrei1Farbe)
                End If
                'Verschieben...
                If verschieben = 4 Then gr1 = gr2 Else gr1 = gr

                'Schatten...
                If My.Settings.FontFrei1Schatten Then
                    ' The shadow is drawn first, offset by SchattenStärke in one of eight
                    ' directions counted clockwise from up-left: 0 up-left, 1 up, 2 up-right, 3
                    ' right, 4 down-right, 5 down, 6 down-left, 7 left. Other values draw no
                    ' shadow.
                    Select Case My.Settings.FontFrei1SchattenRichtung
                        Case 0
                            gr1.DrawString(t1, My.Settings.FontFrei1, New SolidBrush(My.Settings.FontFrei1SchattenFarbe), New RectangleF(My.Settings.FontFrei1PositionX - My.Settings.FontFrei1SchattenStärke, My.Settings.FontFrei1PositionY - My.Settings.FontFrei1SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 1
                            gr1.DrawString(t1, My.Settings.FontFrei1, New SolidBrush(My.Settings.FontFrei1SchattenFarbe), New RectangleF(My.Settings.FontFrei1PositionX, My.Settings.FontFrei1PositionY - My.Settings.FontFrei1SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 2
                            gr1.DrawString(t1, My.Settings.FontFrei1, New SolidBrush(My.Settings.FontFrei1SchattenFarbe), New RectangleF(My.Settings.FontFrei1PositionX + My.Settings.FontFrei1SchattenStärke, My.Settings.FontFrei1PositionY - My.Settings.FontFrei1SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 3
                            gr1.DrawString(t1, My.Settings.FontFrei1, New SolidBrush(My.Settings.FontFrei1SchattenFarbe), New RectangleF(My.Settings.FontFrei1PositionX + My.Settings.FontFrei1SchattenStärke, My.Settings.FontFrei1PositionY, recText.Width, recText.Height), stfb)
                        Case 4
                            gr1.DrawString(t1, My.Settings.FontFrei1, New SolidBrush(My.Settings.FontFrei1SchattenFarbe), New RectangleF(My.Settings.FontFrei1PositionX + My.Settings.FontFrei1SchattenStärke, My.Settings.FontFrei1PositionY + My.Settings.FontFrei1SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 5
                            gr1.DrawString(t1, My.Settings.FontFrei1, New SolidBrush(My.Settings.FontFrei1SchattenFarbe), New RectangleF(My.Settings.FontFrei1PositionX, My.Settings.FontFrei1PositionY + My.Settings.FontFrei1SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 6
                            gr1.DrawString(t1, My.Settings.FontFrei1, New SolidBrush(My.Settings.FontFrei1SchattenFarbe), New RectangleF(My.Settings.FontFrei1PositionX - My.Settings.FontFrei1SchattenStärke, My.Settings.FontFrei1PositionY + My.Settings.FontFrei1SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 7
                            gr1.DrawString(t1, My.Settings.FontFrei1, New SolidBrush(My.Settings.FontFrei1SchattenFarbe), New RectangleF(My.Settings.FontFrei1PositionX - My.Settings.FontFrei1SchattenStärke, My.Settings.FontFrei1PositionY, recText.Width, recText.Height), stfb)
                    End Select
                End If

                'Text schreiben
                gr1.DrawString(t1, My.Settings.FontFrei1, sb1, New RectangleF(My.Settings.FontFrei1PositionX, My.Settings.FontFrei1PositionY, recText.Width, recText.Height), stfb)

                ' Stores the position and measured size in label millimetres; an empty text
                ' records a zero-size rectangle at the same position instead.
                prg.recTextFrei1 = New RectangleF(My.Settings.FontFrei1PositionX, My.Settings.FontFrei1PositionY, gr.MeasureString(t1, My.Settings.FontFrei1, recText.Width, stfb).Width, gr.MeasureString(t1, My.Settings.FontFrei1, recText.Width, stfb).Height)
            Else
                prg.recTextFrei1 = New RectangleF(My.Settings.FontFrei1PositionX, My.Settings.FontFrei1PositionY, 0, 0)
            End If
            'Freier Text 2
            If t2 <> "" Then

                ' Free text 2 repeats the free text 1 steps with its own settings; verschieben 5
                ' sends it to bmpverschieben.
                myMode = My.Settings.FontFrei2FarbverlaufRichtung
                If My.Settings.FontFrei2Farbverlauf Then
                    sb2 = New Drawing2D.LinearGradientBrush(New RectangleF(My.Settings.FontFrei2PositionX, My.Settings.FontFrei2PositionY, gr.MeasureString(t2, My.Settings.FontFrei2, recText.Width, stfb).Width, gr.MeasureString(t2, My.Settings.FontFrei2, recText.Width, stfb).Height), My.Settings.FontFrei2Farbe, My.Settings.FontFrei2FarbverlaufFarbe, myMode)
                Else
                    sb2 = New SolidBrush(My.Settings.FontFrei2Farbe)
                End If
                'Verschieben... 
                If verschieben = 5 Then gr1 = gr2 Else gr1 = gr

                'Schatten...
                If My.Settings.FontFrei2Schatten Then
                    ' Same eight shadow directions as for free text 1.
                    Select Case My.Settings.FontFrei2SchattenRichtung
                        Case 0
                            gr1.DrawString(t2, My.Settings.FontFrei2, New SolidBrush(My.Settings.FontFrei2SchattenFarbe), New RectangleF(My.Settings.FontFrei2PositionX - My.Settings.FontFrei2SchattenStärke, My.Settings.FontFrei2PositionY - My.Settings.FontFrei2SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 1
                            gr1.DrawString(t2, My.Settings.FontFrei2, New SolidBrush(My.Settings.FontFrei2SchattenFarbe), New RectangleF(My.Settings.FontFrei2PositionX, My.Settings.FontFrei2PositionY - My.Settings.FontFrei2SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 2
                            gr1.DrawString(t2, My.Settings.FontFrei2, New SolidBrush(My.Settings.FontFrei2SchattenFarbe), New RectangleF(My.Settings.FontFrei2PositionX + My.Settings.FontFrei2SchattenStärke, My.Settings.FontFrei2PositionY - My.Settings.FontFrei2SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 3
                            gr1.DrawString(t2, My.Settings.FontFrei2, New SolidBrush(My.Settings.FontFrei2SchattenFarbe), New RectangleF(My.Settings.FontFrei2PositionX + My.Settings.FontFrei2SchattenStärke, My.Settings.FontFrei2PositionY, recText.Width, recText.Height), stfb)
                        Case 4
                            gr1.DrawString(t2, My.Settings.FontFrei2, New SolidBrush(My.Settings.FontFrei2SchattenFarbe), New RectangleF(My.Settings.FontFrei2PositionX + My.Settings.FontFrei2SchattenStärke, My.Settings.FontFrei2PositionY + My.Settings.FontFrei2SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 5
                            gr1.DrawString(t2, My.Settings.FontFrei2, New SolidBrush(My.Settings.FontFrei2SchattenFarbe), New RectangleF(My.Settings.FontFrei2PositionX, My.Settings.FontFrei2PositionY + My.Settings.FontFrei2SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 6
                            gr1.DrawString(t2, My.Settings.FontFrei2, New SolidBrush(My.Settings.FontFrei2SchattenFarbe), New RectangleF(My.Settings.FontFrei2PositionX - My.Settings.FontFrei2SchattenStärke, My.Settings.FontFrei2PositionY + My.Settings.FontFrei2SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 7
                            gr1.DrawString(t2, My.Settings.FontFrei2, New SolidBrush(My.Settings.FontFrei2SchattenFarbe), New RectangleF(My.Settings.FontFrei2PositionX - My.Settings.FontFrei2SchattenStärke, My.Settings.FontFrei2PositionY, recText.Width, recText.Height), stfb)
                    End Select
                End If

                gr1.DrawString(t2, My.Settings.FontFrei2, sb2, New RectangleF(My.Settings.FontFrei2PositionX, My.Settings.FontFrei2PositionY, recText.Width, recText.Height), stfb)
                ' Same record as recTextFrei1, for free text 2.
                prg.recTextFrei2 = New RectangleF(My.Settings.FontFrei2PositionX, My.Settings.FontFrei2PositionY, gr.MeasureString(t2, My.Settings.FontFrei2, recText.Width, stfb).Width, gr.MeasureString(t2, My.Settings.FontFrei2, recText.Width, stfb).Height)
            Else
                prg.recTextFrei2 = New RectangleF(My.Settings.FontFrei2PositionX, My.Settings.FontFrei2PositionY, 0, 0)
            End If

            'Freier Text 3
            If t3 <> "" Then

                ' Free text 3 repeats the same steps with its own settings; verschieben 6 sends it
                ' to bmpverschieben.
                myMode = My.Settings.FontFrei3FarbverlaufRichtung
                If My.Settings.FontFrei3Farbverlauf Then
                    sb3 = New Drawing2D.LinearGradientBrush(New RectangleF(My.Settings.FontFrei3PositionX, My.Settings.FontFrei3PositionY, gr.MeasureString(t3, My.Settings.FontFrei3, recText.Width, stfb).Width, gr.MeasureString(t3, My.Settings.FontFrei3, recText.Width, stfb).Height), My.Settings.FontFrei3Farbe, My.Settings.FontFrei3FarbverlaufFarbe, myMode)
                Else
                    sb3 = New SolidBrush(My.Settings.FontFrei3Farbe)
                End If
                'Verschieben..
                If verschieben = 6 Then gr1 = gr2 Else gr1 = gr

                'Schatten...
                If My.Settings.FontFrei3Schatten Then
                    ' Same eight shadow directions as for free text 1.
                    Select Case My.Settings.FontFrei3SchattenRichtung
                        Case 0
                            gr1.DrawString(t3, My.Settings.FontFrei3, New SolidBrush(My.Settings.FontFrei3SchattenFarbe), New RectangleF(My.Settings.FontFrei3PositionX - My.Settings.FontFrei3SchattenStärke, My.Settings.FontFrei3PositionY - My.Settings.FontFrei3SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 1
                            gr1.DrawString(t3, My.Settings.FontFrei3, New SolidBrush(My.Settings.FontFrei3SchattenFarbe), New RectangleF(My.Settings.FontFrei3PositionX, My.Settings.FontFrei3PositionY - My.Settings.FontFrei3SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 2
                            gr1.DrawString(t3, My.Settings.FontFrei3, New SolidBrush(My.Settings.FontFrei3SchattenFarbe), New RectangleF(My.Settings.FontFrei3PositionX + My.Settings.FontFrei3SchattenStärke, My.Settings.FontFrei3PositionY - My.Settings.FontFrei3SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 3
                            gr1.DrawString(t3, My.Settings.FontFrei3, New SolidBrush(My.Settings.FontFrei3SchattenFarbe), New RectangleF(My.Settings.FontFrei3PositionX + My.Settings.FontFrei3SchattenStärke, My.Settings.FontFrei3PositionY, recText.Width, recText.Height), stfb)
                        Case 4
                            gr1.DrawString(t3, My.Settings.FontFrei3, New SolidBrush(My.Settings.FontFrei3SchattenFarbe), New RectangleF(My.Settings.FontFrei3PositionX + My.Settings.FontFrei3SchattenStärke, My.Settings.FontFrei3PositionY + My.Settings.FontFrei3SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 5
                            gr1.DrawString(t3, My.Settings.FontFrei3, New SolidBrush(My.Settings.FontFrei3SchattenFarbe), New RectangleF(My.Settings.FontFrei3PositionX, My.Settings.FontFrei3PositionY + My.Settings.FontFrei3SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 6
                            gr1.DrawString(t3, My.Settings.FontFrei3, New SolidBrush(My.Settings.FontFrei3SchattenFarbe), New RectangleF(My.Settings.FontFrei3PositionX - My.Settings.FontFrei3SchattenStärke, My.Settings.FontFrei3PositionY + My.Settings.FontFrei3SchattenStärke, recText.Width, recText.Height), stfb)
                        Case 7
                            gr1.DrawString(t3, My.Settings.FontFrei3, New SolidBrush(My.Settings.FontFrei3SchattenFarbe), New RectangleF(My.Settings.FontFrei3PositionX - My.Settings.FontFrei3SchattenStärke, My.Settings.FontFrei3PositionY, recText.Width, recText.Height), stfb)
                    End Select
                End If

                gr1.DrawString(t3, My.Settings.FontFrei3, sb3, New RectangleF(My.Settings.FontFrei3PositionX, My.Settings.FontFrei3PositionY, recText.Width, recText.Height), stfb)
                ' Same record as recTextFrei1, for free text 3.
                prg.recTextFrei3 = New RectangleF(My.Settings.FontFrei3PositionX, My.Settings.FontFrei3PositionY, gr.MeasureString(t3, My.Settings.FontFrei3, recText.Width, stfb).Width, gr.MeasureString(t3, My.Settings.FontFrei3, recText.Width, stfb).Height)
            Else
                prg.recTextFrei3 = New RectangleF(My.Settings.FontFrei3PositionX, My.Settings.FontFrei3PositionY, 0, 0)
            End If
            ' Only the Graphics is released; bmpverschieben keeps what was drawn into it.
            gr2.Dispose()

            ' The label's own drawing ends here; the shareware line and the caller's cut marks
            ' are not clipped to the label.
            gr.ResetClip()
            ' Unlicensed prints get a small notice at (10, 20) in page units, drawn after the clip
            ' is removed and in the same place whether or not the label is rotated.
            If Not prg.vollversion And drucken Then
                If Not My.Settings.Gedreht Then
                    gr.DrawString("SYDENOR-Ordnerlabel - Sharewareversion", New System.Drawing.Font("Arial", 7), System.Drawing.Brushes.Black, 10, 20)
                Else
                    gr.DrawString("SYDENOR-Ordnerlabel - Sharewareversion", New System.Drawing.Font("Arial", 7), System.Drawing.Brushes.Black, 10, 20)
                End If
            End If
        End With
    End Sub


    ''' <summary>
    ''' Draws a register page: up to twelve rows of title, subtitle and rotated side text at a fixed
    ''' 15.8 mm pitch. register 0 draws the page upright. A positive register turns the page 90
    ''' degrees about x = 210, draws a two-colour marker block behind that row, and starts the rows
    ''' at 10 mm instead of 43.5 mm.
    ''' </summary>
    Sub paintRegister(ByVal gr As System.Drawing.Graphics, ByVal register As Integer)
        gr.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        gr.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        gr.PageUnit = System.Drawing.GraphicsUnit.Millimeter
        ' Translating to 210 and then rotating by 90 maps a point (x, y) to (210 - y, x), so the
        ' 210 mm page width becomes the vertical axis.
        If register > 0 Then
            gr.TranslateTransform(210, 0)
            gr.RotateTransform(90)
        End If

        Dim ft As Font = My.Settings.FontRegisterTitel
        Dim ftKlein As Font = My.Settings.FontRegisterKlein
        Dim rec, recText As RectangleF
        Dim brushText As New System.Drawing.SolidBrush(My.Settings.FarbeRegisterTitel)
        Dim brushTextKlein As New System.Drawing.SolidBrush(My.Settings.FarbeRegisterKlein)
        Dim h1, h2 As Single
        Dim stf As New StringFormat
        rec.X = 0
        rec.Y = 0
        rec.Width = My.Settings.Breite
        rec.Height = My.Settings.Höhe

        recText.X = My.Settings.Textrand
        recText.Y = My.Settings.Textrand
        recText.Width = My.Settings.Breite - 2 * My.Settings.Textrand
        recText.Height = My.Settings.Höhe - 2 * My.Settings.Textrand

        ' The preview is scaled by Zoom; printing stays in millimetres, with no overprint handling
        ' here.
        If Not prg.drucken Then
            'nicht drucken dann skalieren
            gr.ScaleTransform(prg.Zoom, prg.Zoom)
        End If


        If register > 0 Then 'Registermarkierungsblock
            recText.X = 19
            ' The marker for row n starts 0.5 mm above that row's text and is 1 mm taller than the
            ' 15.8 mm pitch. For example, register 3 gives y = 9.5 + 2 * 15.8 = 41.1, against text
            ' at 41.6.
            recText.Y = 9.5 + (register - 1) * 15.8
            recText.Width = 206
            recText.Height = 16.8
            gr.FillRectangle(New SolidBrush(My.Settings.FarbeMarkierblock1), recText)
            ' The second colour runs from x 210 to 225 and is drawn over the last 15 mm of the
            ' first block, which runs from 19 to 225.
            recText.X = 210
            recText.Y = 9.5 + (register - 1) * 15.8
            recText.Width = 15
            recText.Height = 16.8
            gr.FillRectangle(New SolidBrush(My.Settings.FarbeMarkierblock2), recText)
        End If


        stf.Alignment = StringAlignment.Near

        ' Row boxes are 175 mm wide and one 15.8 mm pitch tall; for example, with register 0 the
        ' twelve rows start at 43.5, 59.3 and so on up to 217.3 mm.
        If register > 0 Then
            recText.X = 20
            recText.Y = 10
            recText.Width = 175
            recText.Height = 15.8
        Else
            recText.X = 20
            recText.Y = 43.5
            recText.Width = 175
            recText.Height = 15.8
        End If

        For i As Integer = 1 To 12

            ' A row is drawn when any of its three texts is non-empty; an empty row still advances
            ' by the pitch.
            If prg.TextRegister(i, 1) <> "" Or prg.TextRegister(i, 2) <> "" Or prg.TextRegister(i, 3) <> "" Then
                ' h1 is the wrapped title height within the row box; the subtitle is drawn below
                ' it, in the height that remains.
                h1 = gr.MeasureString(prg.TextRegister(i, 1), ft, recText.Size, stf).Height
                h2 = gr.MeasureString(prg.TextRegister(i, 2), ftKlein, recText.Size, stf).Height

                gr.DrawString(prg.TextRegister(i, 1), ft, brushText, recText, stf)
                recText.Y = recText.Y + h1
                recText.Height = recText.Height - h1
                gr.DrawString(prg.TextRegister(i, 2), ftKlein, brushTextKlein, recText, stf)

                ' The side text is drawn in a frame rotated -90 degrees, anchored at x = 210 and
                ' at the row's bottom (current Y plus remaining height equals the row top plus
                ' 15.8), so it reads upward beside the row. Its 14.6 x 12 box is bottom-aligned by
                ' LineAlignment Far.
                gr.TranslateTransform(210, recText.Y + recText.Height)
                gr.RotateTransform(-90)
                Dim recTextF As RectangleF
                recTextF.X = 1
                recTextF.Y = 1
                recTextF.Width = 14.6
                recTextF.Height = 12
                Dim format As New StringFormat
                format.LineAlignment = StringAlignment.Far
                gr.DrawString(prg.TextRegister(i, 3), ftKlein, brushTextKlein, recTextF, format)
                ' Rotation and translation are undone in reverse order so the next row is drawn in
                ' the page frame.
                gr.RotateTransform(90)
                gr.TranslateTransform(-210, -(recText.Y + recText.Height))

                ' Y is set back by h1 so the pitch step below always measures from the row's top.
                recText.Y = recText.Y - h1

            End If

            ' The height is restored to the full pitch because drawing the row shrank it by h1.
            recText.Height = 15.8
            recText.Y = recText.Y + 15.8
        Next

    End Sub

    ''' <summary>
    ''' Only requests a repaint of PictureBox1; nothing is redrawn into the bitmaps.
    ''' </summary>
    Sub refresh()
        FormMain.PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Appends a clone, so the stored path is independent of the caller's object. ReDim Preserve
    ''' copies the whole array on each call, and the first call fills index 1, after the empty slot
    ''' 0.
    ''' </summary>
    Sub addPath(ByVal pfad As System.Drawing.Drawing2D.GraphicsPath)
        ReDim Preserve pfade(pfade.GetUpperBound(0) + 1)
        pfade(pfade.GetUpperBound(0)) = pfad.Clone
    End Sub

    Function Lizenz(ByVal ReNr As String, ByVal Key As String, ByVal Code As String) As Boolean
        ' Returns True only when ReNr and Key are both non-empty and Key equals the first eight
        ' hex characters of a MACTripleDES computed over a string built from ReNr, Code, the
        ' program name and the major version, keyed with bytes that include ReNr.
        If ReNr <> "" And Key <> "" Then
            Dim PrivateKeyByteArray As Byte() = System.Text.Encoding.UTF8.GetBytes("SYDENOR" & ReNr & "Fehlermeldung: ")
            ' The major version is the text before the first dot of Programmversion, padded to two
            ' digits: 3.2 gives 03 and 12.0 gives 12. Programmversion must contain a dot;
            ' otherwise Left receives -1 and throws.
            Dim Programmversion As String = Left(My.Settings.Programmversion, InStr(My.Settings.Programmversion, ".") - 1)
            If Len(Programmversion) < 2 Then Programmversion = "0" & Programmversion
            Dim ProgrammName As String = ReNr & Code & My.Settings.Programmname & Programmversion & "omkh"
            Dim ClearTextByteArray As Byte() = System.Text.Encoding.UTF8.GetBytes(ProgrammName)
            Dim mac As System.Security.Cryptography.MACTripleDES = New System.Security.Cryptography.MACTripleDES(PrivateKeyByteArray)
            Dim computedHash As Byte() = mac.ComputeHash(ClearTextByteArray)
            ' BitConverter.ToString gives upper-case hex pairs joined by dashes. Removing the
            ' dashes and taking eight characters yields the first four bytes, which are compared
            ' case-sensitively.
            If Key = Left(BitConverter.ToString(computedHash).Replace("-", ""), 8) Then
                Return True
            End If

        End If
        Return False
    End Function

    ''' <summary>
    ''' Hides the order button and the order and unlock menu items.
    ''' </summary>
    Sub freischalten()
        FormMain.ButtonBestellen.Visible = False
        FormMain.BestellenToolStripMenuItem.Visible = False
        FormMain.FreischaltenToolStripMenuItem.Visible = False
    End Sub

    ''' <summary>
    ''' Builds a ColorMatrix that rotates hue by the given number of degrees, using a
    ''' piecewise-linear mix of the RGB channels with one formula per 60-degree sector. Rows are
    ''' input R, G and B and columns are output R, G and B, so r, rr and rg are how much input red
    ''' adds to output red, green and blue.
    ''' </summary>
    Private Function Farbverschiebungsmatrixerstellen(ByVal hue) As ColorMatrix

        ' Clamped to the range 0 to 360; paintMuster only calls this for values above 1. The
        ' untyped parameter relies on late binding for the comparisons and the division.
        If hue < 0 Then hue = 0
        If hue > 360 Then hue = 360

        Dim r As Single = 0
        Dim g As Single = 0
        Dim b As Single = 0

        Dim rr As Single = 0
        Dim gr As Single = 0
        Dim br As Single = 0

        Dim rg As Single = 0
        Dim gg As Single = 0
        Dim bg As Single = 0

        ' i is the 60-degree sector, taken from the degrees rounded to a whole number before hue
        ' is rescaled to 0 to 6; 360 gives sector 6, the identity.
        Dim i As Integer = CInt(hue) \ 60
        hue /= 60

        Select Case i
            Case 0
                ' Sector 0 example at 30 degrees: hue = 0.5, so pure red (1, 0, 0) becomes (1,
                ' 0.5, -0.5), which is orange once the negative blue is clamped.
                r = 1 : g = -hue : b = hue
                rr = hue : gr = 1 : br = -hue
                rg = -hue : gg = hue : bg = 1
            Case 1
                ' Sectors 1 and 2 share one formula, and sectors 3 and 4 another. At the sector
                ' boundaries the matrices are pure channel swaps: 120 degrees (hue 2) sends red to
                ' green and 240 degrees (hue 4) sends red to blue. At 60 degrees, sectors 0 and 1
                ' give the same values.
                r = 2 - hue : g = hue - 2 : b = 1
                rr = 1 : gr = 2 - hue : br = hue - 2
                rg = hue - 2 : gg = 1 : bg = 2 - hue
            Case 2
                r = 2 - hue : g = hue - 2 : b = 1
                rr = 1 : gr = 2 - hue : br = hue - 2
                rg = hue - 2 : gg = 1 : bg = 2 - hue
            Case 3
                r = hue - 4 : g = 1 : b = 4 - hue
                rr = 4 - hue : gr = hue - 4 : br = 1
                rg = 1 : gg = 4 - hue : bg = hue - 4
            Case 4
                r = hue - 4 : g = 1 : b = 4 - hue
                rr = 4 - hue : gr = hue - 4 : br = 1
                rg = 1 : gg = 4 - hue : bg = hue - 4
            Case 5
                r = 1 : g = 6 - hue : b = hue - 6
                rr = hue - 6 : gr = 1 : br = 6 - hue
                rg = 6 - hue : gg = hue - 6 : bg = 1
            Case 6
                r = 1 : g = 0 : b = 0
                rr = 0 : gr = 1 : br = 0
                rg = 0 : gg = 0 : bg = 1
        End Select

        ' The alpha and translation rows stay identity; paintMuster sets Matrix33 afterwards for
        ' transparency.
        Dim cm As New ColorMatrix(New Single()() _
        { _
            New Single() {r, rr, rg, 0, 0}, _
            New Single() {g, gr, gg, 0, 0}, _
            New Single() {b, br, bg, 0, 0}, _
            New Single() {0, 0, 0, 1, 0}, _
            New Single() {0, 0, 0, 0, 1}})
        Return cm
    End Function

    ''' <summary>
    ''' Paints a glossy title bar: a steel-blue vertical gradient over the whole size, then the text
    ''' in 10 pt bold Arial, 7 pixels from the left and vertically centred, then a white highlight
    ''' over the upper part.
    ''' </summary>
    Sub paintGlastitel(ByVal gr As System.Drawing.Graphics, ByVal sz As System.Drawing.Size, ByVal Text As String)
        Dim myRectangle As New Rectangle(0, 0, sz.Width, sz.Height) 'Muss neu berechnet werden je nach Scrollung
        Dim myLinearGradientBrush As New LinearGradientBrush(myRectangle, Color.LightSteelBlue, Color.SteelBlue, LinearGradientMode.Vertical)
        gr.FillRectangle(myLinearGradientBrush, myRectangle)

        Dim myFont As System.Drawing.Font
        myFont = New Font("Arial", 10, FontStyle.Bold)

        Dim myStringFormat As New StringFormat
        myStringFormat.LineAlignment = StringAlignment.Center
        myStringFormat.Alignment = StringAlignment.Near
        ' The rectangle is shifted only for the text and moved back before the highlight is sized.
        myRectangle.X = myRectangle.X + 7
        gr.DrawString(Text, myFont, Brushes.Black, myRectangle, myStringFormat)
        myRectangle.X = myRectangle.X - 7

        ' The highlight covers the top 1/1.4 of the height; for example, 28 pixels gives 20.
        ' SetBlendTriangularShape(0.3) makes it strongest 30% of the way down, fading in both
        ' directions. It is drawn after the text, so it lies over the text as well.
        myRectangle.Height = CInt(myRectangle.Height / 1.4)
        Dim newbrush As New System.Drawing.Drawing2D.LinearGradientBrush(myRectangle, Color.FromArgb(0, 0, 0, 0), Color.FromArgb(170, 255, 255, 255), Drawing2D.LinearGradientMode.Vertical)
        newbrush.SetBlendTriangularShape(0.3)

        gr.FillRectangle(newbrush, myRectangle)
    End Sub

    ''' <summary>
    ''' Reads the remote version list, stores the seven values of this program's entry, and sets
    ''' UpdateVorhanden, UpdatePfad and the update button from them; licensed copies also check the
    ''' remote number list. Any exception returns False, and settings changed before the failure
    ''' stay changed.
    ''' </summary>
    Public Function GetUpdate() As Boolean
        Dim xml As New Xml.XmlDocument
        Try
            ' With XmlResolver set to Nothing, external entities and DTDs referenced by the
            ' document are not fetched.
            xml.XmlResolver = Nothing
            xml.Load("http://updates.example/download/version.xml")
            Dim reader As New XmlNodeReader(xml)
            Dim name As String
            name = My.Settings.Programmname
            ' The element name is the program name plus the characters of Programmversion before
            ' the first dot; for example, version 3.2 appends 3. Without a dot, the whole version
            ' is appended.
            For i As Integer = 1 To Len(My.Settings.Programmversion)
                If Mid(My.Settings.Programmversion, i, 1) = "." Then Exit For
                name = name & Mid(My.Settings.Programmversion, i, 1)
            Next

            ' After each match the reader walks a fixed node pattern: one Read reaches the text,
            ' then three Reads (end tag, next start tag, its text) for each following field. Each
            ' field must therefore be a single text child, in this order: current version, link,
            ' news, upgrade version, upgrade link, upgrade news, price. A repeated element
            ' overwrites the values, and no match leaves them unchanged.
            While reader.ReadToFollowing(name)
                reader.Read()
                VersionAktuell = reader.Value
                reader.Read()
                reader.Read()
                reader.Read()
                VersionAktuellLink = reader.Value
                reader.Read()
                reader.Read()
                reader.Read()
                VersionNews = reader.Value
                reader.Read()
                reader.Read()
                reader.Read()
                VersionUpgrade = reader.Value
                reader.Read()
                reader.Read()
                reader.Read()
                VersionUpgradeLink = reader.Value
                reader.Read()
                reader.Read()
                reader.Read()
                VersionUpgradeNews = reader.Value
                reader.Read()
                reader.Read()
                reader.Read()
                VersionUpgradePreis = reader.Value
            End While

            ' Cleared before comparing, so an update found earlier is forgotten when none is newer
            ' now.
            My.Settings.UpdateVorhanden = ""
            My.Settings.UpdatePfad = ""

            ' Licensed copies compare against the current-version entry, others against the
            ' upgrade entry. Val reads only the leading number, so 3.10 counts as 3.1 and is older
            ' than 3.2. When nothing is newer, UpdateZähler is reset to 0.
            If prg.vollversion Then
                If Val(prg.VersionAktuell) > Val(My.Settings.Programmversion) Then
                    My.Settings.UpdateVorhanden = prg.VersionAktuell
                    My.Settings.UpdatePfad = prg.VersionAktuellLink
                    FormMain.ButtonUpdate.Visible = True
                Else
                    My.Settings.UpdateZähler = 0
                End If
            Else
                If Val(prg.VersionUpgrade) > Val(My.Settings.Programmversion) Then
                    My.Settings.UpdateVorhanden = prg.VersionUpgrade
                    My.Settings.UpdatePfad = prg.VersionUpgradeLink
                    FormMain.ButtonUpdate.Visible = True
                Else
                    My.Settings.UpdateZähler = 0
                End If
            End If
            'Testen ob Seriennummer in der Liste enthalten ist
            If prg.vollversion Then
                ' Licensed copies only: NichtGezahlt is reset to False, then set True when the
                ' text of any Nr element equals setting.Rechnungsnummer.
                Dim xml2 As New Xml.XmlDocument
                xml2.XmlResolver = Nothing
                xml2.Load("http://updates.example/download/vliste.xml")
                Dim reader2 As New XmlNodeReader(xml2)
                My.Settings.NichtGezahlt = False
                While (reader2.ReadToFollowing("Nr"))
                    reader2.Read()
                    If reader2.Value = setting.Rechnungsnummer Then My.Settings.NichtGezahlt = True
                End While
            End If

            Return True
        Catch
            Return False
        End Try
    End Function
End Class
