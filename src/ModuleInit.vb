' Builds the program's start-up state in two shared module fields: it creates the settings object
' and the program object, sets their defaults, and settles the working folder. It then loads the
' numbered pattern images from disk, defines the outline shapes as paths in a 100 by 100 box, and
' renders 101 preview bitmaps through prg.paintMuster. init must run before any code reads prg or
' setting, since nothing here assigns them elsewhere. Any exception in the sequence stops the rest
' of init and shows one reinstall message, so prg may be left partly filled.
Imports System.IO

Module ModuleInit
    ''' <summary>
    ''' Shared program object: it holds zoom, text registers, pattern bitmaps, shape paths and
    ''' preview bitmaps, and is replaced each time init runs.
    ''' </summary>
    Public prg As ClassPrg
    Public setting As ClassSettings
    ''' <summary>
    ''' The steps run in a fixed order: defaults, then setting.load(), then the folder, then the
    ''' patterns, the shapes, and finally the previews that draw from the patterns and shapes.
    ''' </summary>
    Sub init()
        Try

            setting = New ObreLor.ClassSettings
            prg = New ClassPrg
            prg.Zoom = 1
            prg.Label = True
            ' Only indices 1 to 12 and columns 1 to 3 are set to empty strings; index 0 in either
            ' dimension is left as it is.
            For i = 1 To 12
                prg.TextRegister(i, 1) = ""
                prg.TextRegister(i, 2) = ""
                prg.TextRegister(i, 3) = ""
            Next
            setting.load()

            ' Runs only when no folder has been stored yet. Verzeichnis first falls back to My
            ' Documents and is moved to the program's own subfolder only if that subfolder exists
            ' afterwards. A failed create is swallowed, so the My Documents fallback stands.
            If My.Settings.Verzeichnis = "" Then
                My.Settings.Verzeichnis = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                If Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\SYDENOR Software") Then
                    Try
                        Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\SYDENOR Software")
                    Catch ex As Exception
                    End Try
                End If

                ' If Programmname is empty, this path is the parent folder plus a trailing
                ' backslash, which already exists from the step above.
                If Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\SYDENOR Software\" & My.Settings.Programmname) Then
                    Try
                        Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\SYDENOR Software\" & My.Settings.Programmname)
                    Catch ex As Exception
                    End Try
                End If
                If Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\SYDENOR Software\" & My.Settings.Programmname) Then
                    My.Settings.Verzeichnis = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\SYDENOR Software\" & My.Settings.Programmname
                End If
            End If

            ' The folder holding SF_Muster0001.jpg is used, otherwise the folder next to the
            ' program. Both paths end in the directory separator because file names are appended
            ' directly.
            If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\SYDENOR\Muster2\SF_Muster0001.jpg") Then
                prg.PfadMuster = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "SYDENOR", "Muster2") & Path.DirectorySeparatorChar
            Else
                prg.PfadMuster = Path.Combine(My.Application.Info.DirectoryPath, "Muster") & Path.DirectorySeparatorChar
            End If

            ' File names are formed by appending the number and extension to this prefix, which is
            ' why PfadMuster must end in a separator.
            Dim pfadKlein = prg.PfadMuster & "SF_MusterKlein"

            ' nummer starts at 0, so the first file tried is number 0001.
            Dim nummer As Integer
            Dim dateiname As String
            ' Loads SF_MusterKlein0001.jpg, 0002 and so on, and stops at the first missing number,
            ' so a gap ends the scan. With files 0001 to 0005, nummer ends at 6 and the highest filled
            ' index is 5.
            Do
                nummer += 1
                ' "0000" pads to four digits, e.g. nummer = 3 gives "SF_MusterKlein0003.jpg".
                dateiname = pfadKlein & nummer.ToString("0000") & ".jpg"

                If Not File.Exists(dateiname) Then
                    Exit Do
                Else
                    ' ReDim Preserve grows the array to exactly nummer and keeps the bitmaps
                    ' already loaded. Index 0 is not taken from a file and is filled further down.
                    ReDim Preserve prg.Muster(nummer)
                    ' A Bitmap created from a file keeps that file open until the bitmap is
                    ' disposed.
                    prg.Muster(nummer) = New Bitmap(dateiname)
                End If
            Loop
            ' nummer is one more than the number of files loaded, so with MusterMax = 6 the link is
            ' hidden once 5 files exist.
            If nummer >= My.Settings.MusterMax Then
                FormMain.LinkLabelMusterladen.Visible = False
            End If

            ' Index 0 becomes a blank white 94 by 94 image, separate from the numbered files.
            prg.Muster(0) = New Bitmap(94, 94)

            Graphics.FromImage(prg.Muster(0)).Clear(Color.White)
            ' nummer > 12 means at least 12 files were loaded, so Muster(12) exists. Otherwise
            ' Muster(1) is used, which needs at least one file.
            If nummer > 12 Then
                ' Clone returns Object and is converted on assignment, so MusterKlein is a
                ' separate copy and not the array entry itself.
                prg.MusterKlein = prg.Muster(12).Clone
            Else
                prg.MusterKlein = prg.Muster(1).Clone
            End If

            ' Each shape is drawn in a 0 to 100 box. myPath is reused for every shape, so a Clone
            ' is passed each time; Reset then clears myPath without touching the copy already
            ' handed over. The order of the addPath calls is the order the shapes reach prg.
            Dim myPath As New Drawing2D.GraphicsPath
            myPath.AddRectangle(New Rectangle(0, 0, 100, 100))
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' Square with rounded corners: each corner is a Bezier spanning 10 units, with control
            ' points 5 units in from the corner.
            myPath.AddLine(10, 0, 90, 0)
            myPath.AddBezier(90, 0, 95, 0, 100, 5, 100, 10)
            myPath.AddLine(100, 10, 100, 90)
            myPath.AddBezier(100, 90, 100, 95, 95, 100, 90, 100)
            myPath.AddLine(90, 100, 10, 100)
            myPath.AddBezier(10, 100, 5, 100, 0, 95, 0, 90)
            myPath.AddLine(0, 90, 0, 10)
            myPath.AddBezier(0, 10, 0, 5, 5, 0, 10, 0)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' Same outline, but the control points lie toward the inside, so each corner curves
            ' inward as a notch rather than outward.
            myPath.AddLine(10, 0, 90, 0)
            myPath.AddBezier(90, 0, 90, 5, 95, 10, 100, 10)
            myPath.AddLine(100, 10, 100, 90)
            myPath.AddBezier(100, 90, 95, 90, 90, 95, 90, 100)
            myPath.AddLine(90, 100, 10, 100)
            myPath.AddBezier(10, 100, 10, 95, 5, 90, 0, 90)
            myPath.AddLine(0, 90, 0, 10)
            myPath.AddBezier(0, 10, 5, 10, 10, 5, 10, 0)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' Top and bottom are straight. Each side bows inward to x = 90 or x = 10 through
            ' control points at 40 and 60.
            myPath.AddLine(0, 0, 100, 0)
            myPath.AddBezier(100, 0, 90, 40, 90, 60, 100, 100)
            myPath.AddLine(100, 100, 0, 100)
            myPath.AddBezier(0, 100, 10, 60, 10, 40, 0, 0)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' Zigzag sides: each side runs 10 teeth of depth 10 between x = 100 and 90 on the
            ' right and between 0 and 10 on the left.
            myPath.AddLine(0, 0, 100, 0)
            myPath.AddLine(100, 0, 90, 10)
            myPath.AddLine(90, 10, 100, 20)
            myPath.AddLine(100, 20, 90, 30)
            myPath.AddLine(90, 30, 100, 40)
            myPath.AddLine(100, 40, 90, 50)
            myPath.AddLine(90, 50, 100, 60)
            myPath.AddLine(100, 60, 90, 70)
            myPath.AddLine(90, 70, 100, 80)
            myPath.AddLine(100, 80, 90, 90)
            myPath.AddLine(90, 90, 100, 100)
            myPath.AddLine(100, 100, 0, 100)
            myPath.AddLine(0, 100, 10, 90)
            myPath.AddLine(10, 90, 0, 80)
            myPath.AddLine(0, 80, 10, 70)
            myPath.AddLine(10, 70, 0, 60)
            myPath.AddLine(0, 60, 10, 50)
            myPath.AddLine(10, 50, 0, 40)
            myPath.AddLine(0, 40, 10, 30)
            myPath.AddLine(10, 30, 0, 20)
            myPath.AddLine(0, 20, 10, 10)
            myPath.AddLine(10, 10, 0, 0)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' Octagon made by cutting 20 units off each corner; the second octagon further down
            ' cuts 30.
            myPath.AddLine(20, 0, 80, 0)
            myPath.AddLine(80, 0, 100, 20)
            myPath.AddLine(100, 20, 100, 80)
            myPath.AddLine(100, 80, 80, 100)
            myPath.AddLine(80, 100, 20, 100)
            myPath.AddLine(20, 100, 0, 80)
            myPath.AddLine(0, 80, 0, 20)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddEllipse(New Rectangle(0, 0, 100, 100))
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(30, 0, 70, 0)
            myPath.AddLine(70, 0, 100, 30)
            myPath.AddLine(100, 30, 100, 70)
            myPath.AddLine(100, 70, 70, 100)
            myPath.AddLine(70, 100, 30, 100)
            myPath.AddLine(30, 100, 0, 70)
            myPath.AddLine(0, 70, 0, 30)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' Angles are in degrees measured clockwise from the positive x axis because y points
            ' down. Start 90 with sweep 180 runs bottom, left, top, giving the left half disc. The
            ' next three give the top, right and bottom halves, with 360 acting as 0.
            myPath.AddPie(0, 0, 100, 100, 90, 180)
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddPie(0, 0, 100, 100, 180, 180)
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddPie(0, 0, 100, 100, 270, 180)
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddPie(0, 0, 100, 100, 360, 180)
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' Quarter discs: 180 gives top-left, 270 top-right, 360 bottom-right and 90
            ' bottom-left.
            myPath.AddPie(0, 0, 100, 100, 180, 90)
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddPie(0, 0, 100, 100, 270, 90)
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddPie(0, 0, 100, 100, 360, 90)
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddPie(0, 0, 100, 100, 90, 90)
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' Triangles with the tip at the top, then right, bottom and left.
            myPath.AddLine(0, 100, 50, 0)
            myPath.AddLine(50, 0, 100, 100)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(0, 0, 100, 50)
            myPath.AddLine(100, 50, 0, 100)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(0, 0, 50, 100)
            myPath.AddLine(50, 100, 100, 0)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(100, 0, 0, 50)
            myPath.AddLine(0, 50, 100, 100)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' Arrows pointing right, then down, left and up. Each has a 40-unit-wide shaft and a
            ' head beginning 30 units from the tip.
            myPath.AddLine(0, 30, 70, 30)
            myPath.AddLine(70, 30, 70, 0)
            myPath.AddLine(70, 0, 100, 50)
            myPath.AddLine(100, 50, 70, 100)
            myPath.AddLine(70, 100, 70, 70)
            myPath.AddLine(70, 70, 0, 70)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(30, 0, 30, 70)
            myPath.AddLine(30, 70, 0, 70)
            myPath.AddLine(0, 70, 50, 100)
            myPath.AddLine(50, 100, 100, 70)
            myPath.AddLine(100, 70, 70, 70)
            myPath.AddLine(70, 70, 70, 0)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(100, 30, 30, 30)
            myPath.AddLine(30, 30, 30, 0)
            myPath.AddLine(30, 0, 0, 50)
            myPath.AddLine(0, 50, 30, 100)
            myPath.AddLine(30, 100, 30, 70)
            myPath.AddLine(30, 70, 100, 70)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(30, 100, 30, 30)
            myPath.AddLine(30, 30, 0, 30)
            myPath.AddLine(0, 30, 50, 0)
            myPath.AddLine(50, 0, 100, 30)
            myPath.AddLine(100, 30, 70, 30)
            myPath.AddLine(70, 30, 70, 100)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' Four-pointed star with its waist at 40 and 60. The next shape adds diagonal points
            ' at 20 and 80, giving eight points.
            myPath.AddLine(40, 40, 50, 0)
            myPath.AddLine(50, 0, 60, 40)
            myPath.AddLine(60, 40, 100, 50)
            myPath.AddLine(100, 50, 60, 60)
            myPath.AddLine(60, 60, 50, 100)
            myPath.AddLine(50, 100, 40, 60)
            myPath.AddLine(40, 60, 0, 50)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(46, 40, 50, 0)
            myPath.AddLine(50, 0, 54, 40)
            myPath.AddLine(54, 40, 80, 20)
            myPath.AddLine(80, 20, 60, 46)
            myPath.AddLine(60, 46, 100, 50)
            myPath.AddLine(100, 50, 60, 54)
            myPath.AddLine(60, 54, 80, 80)
            myPath.AddLine(80, 80, 54, 60)
            myPath.AddLine(54, 60, 50, 100)
            myPath.AddLine(50, 100, 46, 60)
            myPath.AddLine(46, 60, 20, 80)
            myPath.AddLine(20, 80, 40, 54)
            myPath.AddLine(40, 54, 0, 50)
            myPath.AddLine(0, 50, 40, 46)
            myPath.AddLine(40, 46, 20, 20)
            myPath.AddLine(20, 20, 46, 40)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' Both curves join (50,0) to (50,100) and bow left: the outer reaches toward x = 0 and
            ' the inner only toward x = 30, which leaves a crescent between them.
            myPath.AddBezier(50, 0, 0, 33, 0, 66, 50, 100)
            myPath.AddBezier(50, 100, 30, 66, 30, 33, 50, 0)

            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' The control points mirror around x = 50 (148 against -48, 75 against 25), so the
            ' outline is symmetric. Some control points lie outside the 0 to 100 box, so parts of
            ' the curve may extend beyond it.
            myPath.AddBezier(50, 20, 75, -30, 148, 25, 50, 100)
            myPath.AddBezier(50, 100, -48, 25, 25, -30, 50, 20)

            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(0, 0, 100, 100)
            myPath.AddLine(100, 100, 0, 100)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(100, 0, 100, 100)
            myPath.AddLine(100, 100, 0, 100)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' The ellipse box spans y from -100 to 100. Start 0 with sweep 180 keeps the lower
            ' half, which fills the 0 to 100 box with a flat top edge.
            myPath.AddPie(0, -100, 100, 200, 0, 180)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' Here the box spans x from -100 to 100. Start 270 with sweep 180 keeps the right
            ' half, with a flat left edge.
            myPath.AddPie(-100, 0, 200, 100, 270, 180)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(50, 0, 100, 50)
            myPath.AddLine(100, 50, 50, 100)
            myPath.AddLine(50, 100, 0, 50)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(0, 100, 10, 0)
            myPath.AddLine(10, 0, 100, 0)
            myPath.AddLine(100, 0, 90, 100)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(0, 100, 10, 0)
            myPath.AddLine(10, 0, 90, 0)
            myPath.AddLine(90, 0, 100, 100)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(10, 100, 0, 50)
            myPath.AddLine(0, 50, 10, 0)
            myPath.AddLine(10, 0, 90, 0)
            myPath.AddLine(90, 0, 100, 50)
            myPath.AddLine(100, 50, 90, 100)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            myPath.AddLine(0, 100, 0, 50)
            myPath.AddLine(0, 50, 50, 0)
            myPath.AddLine(50, 0, 100, 50)
            myPath.AddLine(100, 50, 100, 100)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()
            ' Tree outline: four widening tiers on each side around a trunk from x = 45 to 55 at
            ' the bottom.
            myPath.AddLine(45, 100, 45, 90)
            myPath.AddLine(45, 90, 0, 90)
            myPath.AddLine(0, 90, 45, 70)
            myPath.AddLine(45, 70, 10, 70)
            myPath.AddLine(10, 70, 45, 50)
            myPath.AddLine(45, 50, 20, 50)
            myPath.AddLine(20, 50, 45, 30)
            myPath.AddLine(45, 30, 30, 30)
            myPath.AddLine(30, 30, 50, 0)
            myPath.AddLine(50, 0, 70, 30)
            myPath.AddLine(70, 30, 55, 30)
            myPath.AddLine(55, 30, 80, 50)
            myPath.AddLine(80, 50, 55, 50)
            myPath.AddLine(55, 50, 90, 70)
            myPath.AddLine(90, 70, 55, 70)
            myPath.AddLine(55, 70, 100, 90)
            myPath.AddLine(100, 90, 55, 90)
            myPath.AddLine(55, 90, 55, 100)
            myPath.CloseFigure()
            prg.addPath(myPath.Clone)

            myPath.Reset()

            ' ReDim with an upper bound of 100 gives 101 entries, 0 to 100. Each is a 94 by 75
            ' white bitmap into which paintMuster draws using the loop index.
            ReDim prg.Schnitt(100)
            For i = 0 To 100
                prg.Schnitt(i) = New Bitmap(94, 75)
                Using g As Graphics = Graphics.FromImage(prg.Schnitt(i))
                    g.Clear(Color.White)
                    prg.paintMuster(g, New RectangleF(0, 0, 94, 75), i)
                End Using
            Next
        Catch ex As Exception
            ' Catches any failure in init, including a missing Muster(1) when no pattern file was
            ' found. It shows the exception text with a German request to reinstall, and the
            ' remaining steps do not run.
            MessageBox.Show(ex.Message & vbCrLf & "Bitte installieren Sie die Anwendung erneut!")
        End Try
    End Sub
End Module
