''' <summary>
''' Generates an OpenSCAD script for a plate of randomly sized shake shingles from the values typed
''' into the form, and saves or reloads those values as a text file. The generate handler checks the
''' numeric inputs and then writes one difference: a union of a substrate cube and rows of tilted
''' shingle cubes, minus a red bevel wedge (only when the pitch angle is above 0.01) and a green
''' wedge along the top edge. The geometry values live in form-level fields that the generate
''' handler fills from the boxes before using them. File number 1 and SaveFileDialog1 are shared
''' between handlers. The text-changed handlers keep a plate height preview in Notes, and the reset
''' button refills the defaults. The save and load handlers write and read Name|value lines for the
''' form's text boxes, check boxes, radio buttons and combo boxes.
''' </summary>
Public Class Form1
    Public thisdate As Date = Today
    ''' <summary>
    ''' Carriage return plus line feed, used to start new lines in the Notes box.
    ''' </summary>
    Public crlf As String = Chr(13) + Chr(10)
    ''' <summary>
    ''' Shown in Label11 when the form loads.
    ''' </summary>
    Dim version As String = "Version 0.12  01FEB27"
    Dim LocalSin As Decimal
    Dim LocalCos As Decimal
    Dim LocalThickness As Decimal
    Dim NextY As Decimal
    Dim TanLen As Decimal
    Dim OFID As String
    Dim ShingleCount As Integer
    ''' <summary>
    ''' Row counter of the generate loop; kept as a field, it is also what OddOrEven receives for
    ''' each shingle.
    ''' </summary>
    Dim I As Integer
    Dim RowCount As Integer
    Dim RowsNeeded As Integer
    Dim MinShingleWidth As Decimal
    Dim MaxShingleWidth As Decimal
    ''' <summary>
    ''' Refreshed from CheckBox3 on every generate run; when True, the first shingle of a row keeps
    ''' its full random width.
    ''' </summary>
    Dim EnableTabRegularity As Boolean = False
    Dim MinShingleLength As Decimal
    Dim MaxShingleLength As Decimal
    Dim ThisCosine As Decimal
    Dim ThisSine As Decimal
    Dim ThisBevel As Decimal
    Dim MaxHeight As Decimal
    Dim BevelOffset As Decimal
    Dim bumper As Decimal
    Dim MinShingleThickness As Decimal
    Dim MaxShingleThickness As Decimal
    Dim ShingleRowWidth As Decimal
    Dim bevelsin As Decimal
    Dim bevelcos As Decimal
    Dim AdjustedBevelcos As Decimal
    Dim AdjustedBevelSin As Decimal
    ''' <summary>
    ''' Six-decimal approximation of pi, used in every degree-to-radian conversion below as degrees
    ''' / 360 * 2 * pi.
    ''' </summary>
    Dim pi As Decimal = 3.141592
    Dim VerticalOffset As Decimal
    Dim MinHorizontalOffset As Decimal
    Dim MaxHorizontalOffset As Decimal
    Dim LeftEdge As Decimal
    ''' <summary>
    ''' Y position of the current row's shingles; after the loop it holds the last row's value,
    ''' which then places both wedges.
    ''' </summary>
    Dim RowYOffset As Decimal
    Dim ShinglePitch As Decimal
    Dim SubstrateThickness As Decimal
    Dim ThisWidth As Decimal
    Dim ThisLength As Decimal
    Dim ThisThickness As Decimal
    Dim ThisHorizontalOffset As Decimal
    Dim ShingleOrdinalePosition As Integer
    Dim ErrorFlag As Boolean
    Dim ShingleOddOrEven As Integer
    Dim ShingleCountInRow As Integer
    Dim SubstrateWidth As Decimal
    Dim SubstrateOffset As Decimal
    ''' <summary>
    ''' Returns 0 for an even number and 1 for an odd one, as an Object since no return type is
    ''' given; the parameter is late-bound, so 4 gives 0 and 3 gives 1.
    ''' </summary>
    Private Function OddOrEven(num As Object)

        If num Mod 2 = 0 Then
            Return 0
        Else
            Return 1
        End If
    End Function
    Private Sub main()

    End Sub
    ''' <summary>
    ''' End stops the application at once, without raising the form's closing events.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        End

    End Sub
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub
    ''' <summary>
    ''' Recomputes the plate height preview when the row count changes, and also stores it in
    ''' MaxHeight, but only once rows, maximum length and vertical offset are all non-empty. With 15
    ''' rows, offset 5.00 and length 6.90 the height is (15 - 1) * 5.00 + 6.90 = 76.90.
    ''' </summary>
    Private Sub TextBox2_Changed(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        If (TextBox2.Text <> "" And TextBox5.Text <> "" And TextBox7.Text <> "") Then
            If IsNumeric(TextBox2.Text) And IsNumeric(TextBox5.Text) And IsNumeric(TextBox7.Text) Then
                MaxHeight = (CDec(TextBox2.Text) - 1) * CDec(TextBox7.Text) + CDec(TextBox5.Text)
                Notes.Text = "Shingle Plate Height will be " & ((CDec(TextBox2.Text) - 1) * CDec(TextBox7.Text) + CDec(TextBox5.Text))
            Else
                ' Any of the three boxes failing the numeric test lands here, yet the message and
                ' focus always point at the row count box.
                MsgBox("ERROR: Number of Rows value is not numeric", vbOKOnly)
                TextBox2.Focus()
            End If
        End If

    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged

    End Sub
    ''' <summary>
    ''' Reads and checks the inputs, then writes the OpenSCAD script. Each failing check shows its
    ''' own message and calls Focus, so after several failures focus ends on the last failing box in
    ''' this order.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ErrorFlag = False
        Notes.Text = ""
        ShingleCount = 0
        If IsNumeric(TextBox4.Text) Then
            ' The text is converted implicitly to Decimal using the current culture, the same
            ' culture IsNumeric used to accept it.
            MinShingleWidth = TextBox4.Text
        Else
            MsgBox("ERROR: Minimum Shingle Width value is not numeric.", vbOKOnly)
            ErrorFlag = True
            TextBox4.Focus()
        End If
        If IsNumeric(TextBox3.Text) Then
            MaxShingleWidth = TextBox3.Text
        Else
            MsgBox("ERROR: Maximum Shingle Width value is not numeric.", vbOKOnly)
            ErrorFlag = True
            TextBox3.Focus()
        End If
        If IsNumeric(TextBox6.Text) Then
            MinShingleLength = TextBox6.Text
        Else
            MsgBox("ERROR: Minimum Shingle Length value is not numeric.", vbOKOnly)
            ErrorFlag = True
            TextBox6.Focus()
        End If
        If IsNumeric(TextBox5.Text) Then
            MaxShingleLength = TextBox5.Text
        Else
            MsgBox("ERROR: Maximum Shingle Length value is not numeric.", vbOKOnly)
            ErrorFlag = True
            TextBox5.Focus()
        End If
        If IsNumeric(TextBox1.Text) Then
            ShingleRowWidth = TextBox1.Text
        Else
            MsgBox("ERROR: Shingle Row Width value is not numeric.", vbOKOnly)
            ErrorFlag = True
            TextBox1.Focus()
        End If
        If IsNumeric(TextBox2.Text) Then
            ' RowsNeeded is an Integer, so the row count becomes a whole number here.
            RowsNeeded = TextBox2.Text
        Else
            MsgBox("ERROR: Number of Rows is not numeric.", vbOKOnly)
            ErrorFlag = True
            TextBox2.Focus()
        End If
        If IsNumeric(TextBox7.Text) Then
            VerticalOffset = TextBox7.Text
        Else
            MsgBox("ERROR: Vertical Offset is not numeric.", vbOKOnly)
            ErrorFlag = True
            TextBox7.Focus()
        End If
        If IsNumeric(TextBox8.Text) Then
            MinHorizontalOffset = TextBox8.Text
        Else
            MsgBox("ERROR: Minimum Horizontal Offset is not numeric.", vbOKOnly)
            ErrorFlag = True
            TextBox8.Focus()
        End If
        If IsNumeric(TextBox16.Text) Then
            MaxHorizontalOffset = TextBox16.Text
        Else
            MsgBox("ERROR: Maximum Horizontal Offset is not numeric.", vbOKOnly)
            ErrorFlag = True
            TextBox16.Focus()
        End If
        If IsNumeric(TextBox15.Text) Then
            MinShingleThickness = TextBox15.Text
        Else
            MsgBox("ERROR: Minimum Shingle Thickness is not numeric.", vbOKOnly)
            ErrorFlag = True
            TextBox15.Focus()
        End If
        If IsNumeric(TextBox14.Text) Then
            MaxShingleThickness = TextBox14.Text
        Else
            MsgBox("ERROR: Maximum Shingle Thickness is not numeric.", vbOKOnly)
            ErrorFlag = True
            TextBox14.Focus()
        End If
        If IsNumeric(TextBox11.Text) Then
            ShinglePitch = TextBox11.Text
        Else
            MsgBox("ERROR: Shingle Pitch is not numeric.", vbOKOnly)
            ErrorFlag = True
            TextBox11.Focus()
        End If
        If IsNumeric(TextBox17.Text) Then
            SubstrateThickness = TextBox17.Text
        Else
            MsgBox("ERROR: Substrate Thickness is not numeric.", vbOKOnly)
            ErrorFlag = True
            TextBox17.Focus()
        End If
        ' Only the first five characters of the pitch text are tested, so a list entry such as
        ' 30.00 followed by a degree sign and label passes as 30.00.
        If IsNumeric(Mid(ComboBox1.Text, 1, 5)) = False Then
            MsgBox("ERROR: Roof Pitch is not numeric.", vbOKOnly)
            ErrorFlag = True
            ComboBox1.Focus()
        End If
        If CheckBox3.Checked = True Then
            EnableTabRegularity = True
        Else
            EnableTabRegularity = False
        End If
        If ErrorFlag = False Then
            Notes.Text = ""
            ' SaveFileDialog1 is shared with the parameter save handler, so every property is set
            ' again here; overwrite prompting is on for scripts and off for parameter files.
            SaveFileDialog1.OverwritePrompt = True
            SaveFileDialog1.FileName = "*.SCAD"
            SaveFileDialog1.Filter = "OpenSCAD File | *.SCAD |All Files| *.*"
            SaveFileDialog1.DefaultExt = "SCAD"
            SaveFileDialog1.AddExtension = True
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                OFID = SaveFileDialog1.FileName
                ' File number 1 is also used by the parameter save and load handlers; handlers run
                ' one at a time on the UI thread, so only one of them holds it at once.
                FileOpen(1, OFID, OpenMode.Output)
                ' The header lines are OpenSCAD comments recording the inputs; they are written
                ' before the culture switch below, so their numbers use the user's decimal
                ' separator, which is harmless inside comments.
                PrintLine(1, "//Processing Shake Shingles " & Today() & " " & TimeOfDay())
                PrintLine(1, "//")
                PrintLine(1, "//Shingle Plate Width = " & ShingleRowWidth)
                PrintLine(1, "//Number of Rows = " & RowsNeeded)
                PrintLine(1, "//Substrate Thickness = " & SubstrateThickness)
                PrintLine(1, "//Minimum Shingle Width = " & MinShingleWidth)
                PrintLine(1, "//Maximum Shingle Width = " & MaxShingleWidth)
                PrintLine(1, "//Minimum Shingle Length = " & MinShingleLength)
                PrintLine(1, "//Maximum Shingle Length = " & MaxShingleLength)
                PrintLine(1, "//Minimum Shingle Thickness = " & MinShingleThickness)
                PrintLine(1, "//Maximum Shingle Thickness = " & MaxShingleThickness)
                PrintLine(1, "//Vertical Offset = " & VerticalOffset)
                PrintLine(1, "//Minimum Horizontal Offset  = " & MinHorizontalOffset)
                PrintLine(1, "//Maximum Horizontal Offset = " & MaxHorizontalOffset)
                PrintLine(1, "//Shingles Top Bevel Check Status = " & CheckBox2.Checked)
                PrintLine(1, "//Roof Pitch = " & ComboBox1.Text)
                PrintLine(1, "//Shingle Pitch = " & ShinglePitch)
                PrintLine(1, "//Shingles Ragged Right Check Status = " & CheckBox1.Checked)
                PrintLine(1, "//Enable Tab Regularity Check Status = " & CheckBox3.Checked)
                PrintLine(1, "//")
                ' Starts one vertical offset below the first row, because the loop adds the offset
                ' before drawing; with length 6.90 and offset 5.00, row 1 sits at 6.90 and row 15
                ' at 1.90 + 15 * 5.00 = 76.90, equal to MaxHeight.
                RowYOffset = MaxShingleLength - VerticalOffset
                SubstrateWidth = ShingleRowWidth  'should be adjusted to account for shingle tabs
                ' Recomputed from the boxes here, so it holds even if the preview handlers never
                ' stored it.
                MaxHeight = (CDec(TextBox2.Text) - 1) * CDec(TextBox7.Text) + CDec(TextBox5.Text)
                ' Half the longest shingle, so with length 6.90 the substrate starts at Y 3.45.
                SubstrateOffset = MaxShingleLength / 2.0
                ' OpenSCAD reads only a period as the decimal point, so the script's numbers are
                ' written with the invariant culture; the user's culture comes back after FileClose.
                Dim UserCulture = Threading.Thread.CurrentThread.CurrentCulture
                Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
                ' The whole model is turned -90 degrees about Z. Inside the difference the first
                ' child, the union, is kept and each later child, the bevel wedge and the green
                ' wedge, is cut away from it.
                PrintLine(1, "rotate([0,0,-90])")
                PrintLine(1, "difference()")
                PrintLine(1, "{")
                PrintLine(1, "union()")
                PrintLine(1, "{")
                PrintLine(1, "translate([0, " & SubstrateOffset & ", 0])")
                ' The substrate's Y size is (rows - 1) * offset + half the longest length, so with
                ' the defaults it spans 3.45 to 3.45 + 70 + 3.45 = 76.90, ending at the last row's
                ' Y.
                PrintLine(1, "{cube([" & SubstrateWidth & ", " & VerticalOffset * (RowsNeeded - 1) + MaxShingleLength / 2.0 & ", " & SubstrateThickness & "]);}")

                PrintLine(1, "")
                For I = 1 To RowsNeeded  'Start of RowsNeeded Parent Loop
                    RowYOffset = RowYOffset + VerticalOffset
                    PrintLine(1, "")
                    PrintLine(1, "")
                    PrintLine(1, "")
                    PrintLine(1, "//Row Number " & I)
                    PrintLine(1, "//  RowYOffset = " & RowYOffset)
                    'start of parent loop = draw the entire row
                    LeftEdge = 0
                    ShingleOrdinalePosition = 0
                    ShingleCountInRow = 0
                    ' A row ends once the left edge reaches the row width; each shingle advances
                    ' the edge by its width plus a horizontal gap, so that sum must be positive
                    ' for the loop to end.
                    Do While LeftEdge < ShingleRowWidth ' Beginning of Do-While Loop

                        ShingleOrdinalePosition = ShingleOrdinalePosition + 1
                        ShingleCountInRow = ShingleCountInRow + 1  '1-based counter
                        ' Rnd returns a value from 0 up to but not including 1, so each size falls
                        ' from its minimum to just short of its maximum; with widths 2.00 and 3.50
                        ' a draw of 0.4 gives 2.60.
                        ThisWidth = MinShingleWidth + Rnd() * (MaxShingleWidth - MinShingleWidth)
                        ThisLength = MinShingleLength + Rnd() * (MaxShingleLength - MinShingleLength)
                        ThisThickness = MinShingleThickness + Rnd() * (MaxShingleThickness - MinShingleThickness)
                        ThisHorizontalOffset = MinHorizontalOffset + Rnd() * (MaxHorizontalOffset - MinHorizontalOffset)
                        ' Unless tab regularity is on, the first shingle keeps 20 to 100 percent
                        ' of its drawn width, e.g. 3.00 becomes something from 0.60 to 3.00, so
                        ' rows start unevenly.
                        If ShingleOrdinalePosition = 1 And EnableTabRegularity = False Then  'Generate random width first shingle
                            ThisWidth = Rnd() * 0.8 * ThisWidth + ThisWidth * 0.2
                        End If

                        ' Rows 2, 4, 6 and so on start with a half-width shingle, so their joints
                        ' fall between those of the odd rows; on an even row with tab regularity
                        ' off, both reductions apply in turn.
                        ShingleOddOrEven = OddOrEven(I)
                        If ShingleOddOrEven = 0 And ShingleCountInRow = 1 Then  'Trim leading half-width offset tab if row is even
                            ThisWidth = ThisWidth / 2.0
                        End If
                        PrintLine(1, "")
                        ' A shingle that would pass the row width is cut to end exactly at it
                        ' unless CheckBox1 is checked, in which case it overhangs; a left edge of
                        ' 98.00 and width 3.00 on a 100 row gives width 2.00.
                        If LeftEdge + ThisWidth > ShingleRowWidth Then
                            If CheckBox1.Checked = False Then
                                ThisWidth = ShingleRowWidth - LeftEdge
                            End If
                        End If
                        ' The shingle is sunk to three quarters of the substrate thickness, 1.50
                        ' with a thickness of 2.00, so it overlaps the substrate in the union.
                        PrintLine(1, "translate([" & LeftEdge & ", " & RowYOffset & ", " & SubstrateThickness * 0.75 & "])")
                        ' OpenSCAD rotates about X by 90 minus the shingle pitch, 83 degrees with
                        ' pitch 7, so the cube's length, built along Z, ends up pointing toward
                        ' lower Y and rising by the pitch angle.
                        PrintLine(1, "rotate([" & 90 - ShinglePitch & ",0,0])")
                        PrintLine(1, "   {cube([" & ThisWidth & ", " & ThisThickness & ", " & ThisLength & "]);}")
                        ' The next shingle starts after this one plus a random gap, 0.20 to 0.50
                        ' with the defaults.
                        LeftEdge = LeftEdge + ThisWidth + ThisHorizontalOffset
                        ShingleCount = ShingleCount + 1
                    Loop   ' End of Do While Loop
                Next I  'End of RowsNeeded Parent Loop
                PrintLine(1, "}    //end of union")
                ' Only the first five characters are read as the angle. The list entries'
                ' two-digit degrees, such as 09.46, keep the degree sign out of them. Text whose
                ' first five characters are not a number was refused before the file was opened.
                ' The cut depends only on this angle; CheckBox2 just shows or hides the box.
                ThisBevel = Mid(ComboBox1.Text, 1, 5)
                TanLen = 0
                ' With 30.00 the bevel becomes 60, and TanLen = tan(30 degrees) * substrate
                ' thickness, about 0.577 * 2.00 = 1.155.
                If ThisBevel > 0.01 Then  'add top bevel to the difference
                    ThisBevel = 90 - ThisBevel
                    LocalThickness = SubstrateThickness + MaxShingleThickness
                    TanLen = Math.Tan((((90 - ThisBevel) / 360) * 2) * pi) * SubstrateThickness

                    PrintLine(1, "//top bevel")
                    PrintLine(1, "//Thisbevel = " & ThisBevel)
                    PrintLine(1, "")
                    PrintLine(1, "")
                    PrintLine(1, "//localthickness = " & LocalThickness)
                    PrintLine(1, "//Tanlen = " & TanLen)

                    PrintLine(1, "")
                    PrintLine(1, "")
                    PrintLine(1, "//RowYoffset (most recent translate Y) = " & RowYOffset)
                    PrintLine(1, "//Most common Cube X = " & ThisWidth)
                    PrintLine(1, "//Most common Cube Y = " & ThisThickness)
                    PrintLine(1, "//verticaloffset = " & VerticalOffset)

                    ' ThisCosine reaches the output only through the disabled marker cube line
                    ' below.
                    ThisCosine = Math.Cos(ThisBevel / 360.0 * 2 * pi) * SubstrateThickness
                    ThisSine = Math.Cos(ThisBevel / 360.0 * 2 * pi) * SubstrateThickness
                    ' The red triangle's hypotenuse is the substrate plus the thickest shingle,
                    ' 2.00 + 1.40 = 3.40; at 90 minus the bevel, 30 degrees, its legs are cos 30 *
                    ' 3.40, about 2.944, and sin 30 * 3.40 = 1.70.
                    LocalCos = Math.Cos((90 - ThisBevel) / 360.0 * 2 * pi) * LocalThickness
                    LocalSin = Math.Sin((90 - ThisBevel) / 360.0 * 2 * pi) * LocalThickness

                    ' The red wedge sits at the last row's Y; the rotation stands its triangle in
                    ' the Y-Z plane and extrudes it along X across the row width, with values
                    ' rounded to three decimals by the #.### format.
                    PrintLine(1, "translate([0, " & Format(RowYOffset, "#.###") & ", 0])")
                    PrintLine(1, "rotate([90,0,90])")
                    PrintLine(1, "color([1,0,0])")
                    PrintLine(1, "linear_extrude(" & ShingleRowWidth & ")")
                    PrintLine(1, "{")
                    PrintLine(1, "polygon(points=[ [0,0], [" & Format(LocalCos, "#.###") & ",0], [" & Format(LocalCos, "#.###") & "," & Format(LocalSin, "#.###") & "], [0,0] ]);")
                    PrintLine(1, "}")
                    ' Lines starting with // are OpenSCAD comments, so this blue marker cube is
                    ' written but not drawn.
                    PrintLine(1, "//translate([0, " & Format(MaxHeight - ThisCosine + 1, "#.###") & ", 0])")
                    PrintLine(1, "//rotate([90,0,90])")
                    PrintLine(1, "//color([0,0,1])")
                    PrintLine(1, "//cube([1,10," & ShingleRowWidth & "]);")

                    PrintLine(1, "    //end of the bevel")
                End If
                ' TanLen is reset before the bevel test, so without a bevel this wedge is flat.
                PrintLine(1, "rotate([0, 90, 0])")
                ' The green wedge is written whether or not the bevel ran; its legs are the
                ' substrate thickness plus 0.01 and TanLen, placed 0.2 past the last row's Y.
                PrintLine(1, "translate([" & 0 - SubstrateThickness & ", " & RowYOffset + 0.2 & ", " & 0 & "])")  ' used a kludge to get rid of the porchupine thing
                PrintLine(1, "   color(""green"")")
                PrintLine(1, "   linear_extrude(" & ShingleRowWidth & ")")
                PrintLine(1, "   polygon(points =[ [0, 0], [" & SubstrateThickness + 0.01 & ", 0], [" & SubstrateThickness + 0.01 & ", " & 0 - TanLen & "], [0, 0] ]);")
                PrintLine(1, "}    //end of the difference")
                FileClose(1)
                Threading.Thread.CurrentThread.CurrentCulture = UserCulture
                ' ShingleCount was zeroed at the start of the run, so it counts shingles over all
                ' rows of this run.
                Notes.Text = Notes.Text & crlf & "Shingle Count = " & ShingleCount
                Notes.Text = Notes.Text & crlf & "Process completed"
            End If
        Else
            ' Notes was cleared at the start of the run, so only this message shows.
            Notes.Text = Notes.Text & "Process Aborted due to data entry errors"
        End If

    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    Private Sub TextBox17_TextChanged(sender As Object, e As EventArgs) Handles TextBox17.TextChanged

    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click

    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            ComboBox1.Visible = True
            Label9.Visible = True
        Else
            ComboBox1.Visible = False
            Label9.Visible = False
        End If
    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click

    End Sub

    ''' <summary>
    ''' Same height preview as the row-count handler, but it only moves focus on non-numeric input,
    ''' shows no message and leaves MaxHeight alone.
    ''' </summary>
    Private Sub TextBox7_Changed(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        If (TextBox2.Text <> "" And TextBox5.Text <> "" And TextBox7.Text <> "") Then
            If IsNumeric(TextBox5.Text) And IsNumeric(TextBox2.Text) And IsNumeric(TextBox7.Text) Then
                Notes.Text = "Shingle Plate Height will be " & ((CDec(TextBox2.Text) - 1) * CDec(TextBox7.Text) + CDec(TextBox5.Text))
            Else
                TextBox7.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Assigning these raises the TextChanged and CheckedChanged handlers, so the height note is
    ''' refreshed and checking CheckBox2 shows the pitch box, as at start-up.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        'this button resets the parameter values to the defaults
        TextBox1.Text = "100"
        TextBox2.Text = "15"
        TextBox3.Text = "3.50"
        TextBox4.Text = "2.00"
        TextBox5.Text = "6.90"
        TextBox6.Text = "6.25"
        TextBox7.Text = "5.00"
        TextBox8.Text = "0.20"
        TextBox11.Text = "7"
        TextBox12.Text = "1"
        TextBox14.Text = "1.40"
        TextBox15.Text = "1.20"
        TextBox16.Text = "0.50"
        TextBox17.Text = "2.00"
        CheckBox1.Checked = False
        CheckBox2.Checked = True
        CheckBox3.Checked = False
        ' Set without the degree sign; the generate handler reads only the first five characters,
        ' so 30.00 is enough.
        ComboBox1.Text = "30.00"

    End Sub

    Private Sub Label23_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Same preview again; a failure here blames the maximum length box whichever of the three was
    ''' not numeric.
    ''' </summary>
    Private Sub TextBox5_Changed(sender As Object, e As EventArgs) Handles TextBox5.TextChanged
        If (TextBox2.Text <> "" And TextBox5.Text <> "" And TextBox7.Text <> "") Then
            If IsNumeric(TextBox5.Text) And IsNumeric(TextBox2.Text) And IsNumeric(TextBox7.Text) Then
                Notes.Text = "Shingle Plate Height will be " & ((CDec(TextBox2.Text) - 1) * CDec(TextBox7.Text) + CDec(TextBox5.Text))
            Else
                MsgBox("ERROR: Maximum Shingle Length value is not numeric", vbOKOnly)
                TextBox5.Focus()
            End If
        End If
    End Sub
    Private Sub TextBox14_TextChanged(sender As Object, e As EventArgs) Handles TextBox14.TextChanged

    End Sub

    Private Sub TextBox13_TextChanged(sender As Object, e As EventArgs)

    End Sub



    ''' <summary>
    ''' This runs on Load, once per form instance, so the pitch list is filled once.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Label11.Text = version
        ' The designer's initial text decides whether a height preview appears at start-up; no
        ' message is shown when a box is not numeric.
        If IsNumeric(TextBox5.Text) And IsNumeric(TextBox2.Text) And IsNumeric(TextBox7.Text) Then
            Notes.Text = "Shingle Plate Height will be " & ((CDec(TextBox2.Text) - 1) * CDec(TextBox7.Text) + CDec(TextBox5.Text))
        End If
        ' Each entry starts with a five-character angle; the labelled ones relate to a rise over a
        ' run of 12, e.g. 4:12 gives the arctangent of 4/12, about 18.43 degrees.
        ComboBox1.Items.Add("00.00" & Chr(176) & " - Flat")
        ComboBox1.Items.Add("09.46" & Chr(176) & " - 2:12")
        ComboBox1.Items.Add("12.00" & Chr(176) & " - 3:12")
        ComboBox1.Items.Add("14.04" & Chr(176) & " - 3:12")
        ComboBox1.Items.Add("18.43" & Chr(176) & " - 4:12")
        ComboBox1.Items.Add("26.57" & Chr(176) & " - 6:12")
        ComboBox1.Items.Add("30.00" & Chr(176))
        ComboBox1.Items.Add("45.00" & Chr(176))
        ComboBox1.Items.Add("60.00" & Chr(176))
        ComboBox1.Text = "30.00"
    End Sub

    Private Sub TextBox15_TextChanged(sender As Object, e As EventArgs) Handles TextBox15.TextChanged

    End Sub

    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles TextBox6.TextChanged

    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click

    End Sub

    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs) Handles TextBox8.TextChanged

    End Sub

    Private Sub TextBox11_TextChanged(sender As Object, e As EventArgs) Handles TextBox11.TextChanged

    End Sub

    Private Sub Label21_Click(sender As Object, e As EventArgs) Handles Label21.Click

    End Sub

    ''' <summary>
    ''' Writes one Name|value line per control found directly on the form, in the order text boxes,
    ''' check boxes, radio buttons inside group boxes, then combo boxes; Notes is skipped.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'Program to save control values
        Dim parmamount As String

        SaveFileDialog1.OverwritePrompt = False
        SaveFileDialog1.FileName = "*.CFG"
        SaveFileDialog1.DefaultExt = "CFG"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.Filter = "CFG|*.CFG"
        ' Cancelling leaves any file untouched and Notes as it was.
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        OFID = SaveFileDialog1.FileName
        FileOpen(1, OFID, OpenMode.Output)
        Notes.Text = ""
        Dim ctl As TextBox
        For Each ctl In Me.Controls.OfType(Of TextBox)

            If ctl.Name <> "Notes" Then
                parmamount = ctl.Text
                ' An empty box is stored as the word NULL, and loading turns that word back into
                ' an empty box.
                If Len(parmamount) = 0 Then
                    parmamount = "NULL"
                End If
                PrintLine(1, ctl.Name & "|" & parmamount)
            End If
        Next
        Dim cb As CheckBox
        For Each cb In Me.Controls.OfType(Of CheckBox)
            If cb.Checked = True Then
                parmamount = "Checked"
            Else
                parmamount = "Unchecked"
            End If
            PrintLine(1, cb.Name & "|" & parmamount)
        Next


        Dim GroupBox1 As GroupBox
        Dim rd As RadioButton
        ' Only checked radio buttons are written, with the value TRUE; when loading sets one,
        ' WinForms unchecks its siblings in the same group box.
        For Each GroupBox1 In Me.Controls.OfType(Of GroupBox)()
            For Each ctl2 As Control In GroupBox1.Controls
                rd = DirectCast(ctl2, RadioButton)
                If rd.Checked Then
                    PrintLine(1, rd.Name & "|" & "TRUE")
                End If
            Next
        Next


        Dim cbx As ComboBox
        For Each cbx In Me.Controls.OfType(Of ComboBox)
            ' The full combo text is stored, degree sign and label included, and comes back as
            ' typed text on load.
            PrintLine(1, cbx.Name & "|" & cbx.Text)
        Next

        Notes.Text = "Parameters Saved To " & OFID
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Reads a parameter file written by the save handler and applies each Name|value line to the
    ''' control with exactly that name.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim testdata As String = ""
        Dim DataLabel As String = ""
        Dim DataValue As String = ""
        Dim ControlType As String
        Dim Delimiter As String = "|"
        Dim ControlName As String = ""
        Dim DelimiterLocation As Integer
        Dim SavedValue As Boolean = False

        Notes.Text = ""
        OpenFileDialog1.FileName = "*.CFG"
        ' The dialog's result is not checked; the file is read only if the chosen name is an
        ' existing file, and Parameters Reloaded is added either way.
        OpenFileDialog1.ShowDialog()
        OFID = OpenFileDialog1.FileName
        If My.Computer.FileSystem.FileExists(OFID) = True Then
            FileOpen(1, OFID, OpenMode.Input)
            Do While Not EOF(1)

                ' Input reads one comma-delimited field, so each line is taken up to its first
                ' comma or its end.
                Input(1, testdata)
                DelimiterLocation = InStr(testdata, Delimiter)
                If DelimiterLocation > 0 Then
                    DataLabel = Mid(testdata, 1, DelimiterLocation - 1)
                    ' Everything after the first bar, up to 999 characters, is the value.
                    DataValue = Mid(testdata, DelimiterLocation + 1, 999)
                Else
                    MsgBox("Illegal Configuration Input Line" & testdata)
                End If
                ' The control type is chosen by the name's prefix, so a name such as Notes matches
                ' no branch. Assigning Text raises that box's TextChanged handler, so the height
                ' preview can update during loading.
                If Mid(DataLabel, 1, 7) = "TextBox" Then
                    ControlType = "TextBox"
                    Dim ctl As TextBox
                    For Each ctl In Me.Controls.OfType(Of TextBox)
                        ControlName = ctl.Name
                        If ControlName = DataLabel Then
                            ctl.Text = If(DataValue = "NULL", "", DataValue)
                        End If
                    Next
                End If
                If (Mid(DataLabel, 1, 8)) = "CheckBox" Then
                    ControlType = "Checkbox"
                    Dim ctl As CheckBox
                    For Each ctl In Me.Controls.OfType(Of CheckBox)
                        ControlName = ctl.Name
                        If ControlName = DataLabel Then
                            ' A value other than Checked or Unchecked leaves the box as it was.
                            If DataValue = "Checked" Then
                                ctl.Checked = True
                            End If
                            If DataValue = "Unchecked" Then
                                ctl.Checked = False
                            End If
                        End If
                    Next
                End If
                If (Mid(DataLabel, 1, 11)) = "RadioButton" Then
                    Dim GroupBox1 As GroupBox
                    Dim rd As RadioButton
                    For Each GroupBox1 In Me.Controls.OfType(Of GroupBox)()
                        For Each ctl2 As Control In GroupBox1.Controls
                            rd = DirectCast(ctl2, RadioButton)
                            If rd.Name = DataLabel Then
                                If DataValue = "TRUE" Then
                                    rd.Checked = True
                                End If
                            End If
                        Next
                    Next

                End If
                If (Mid(DataLabel, 1, 8)) = "ComboBox" Then
                    ControlType = "ComboBox"

                    Dim cbx As ComboBox
                    For Each cbx In Me.Controls.OfType(Of ComboBox)
                        ControlName = cbx.Name
                        If ControlName = DataLabel Then
                            ' Text is assigned rather than an item selected, so any saved text
                            ' comes back as it was, even one not in the list.
                            cbx.Text = DataValue
                        End If
                    Next
                End If
            Loop
            FileClose(1)

        End If
        Notes.Text = Notes.Text & crlf & "Parameters Reloaded"
    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged

    End Sub
End Class
