' Collects roof-panel dimensions and a roof style from the form and writes them out as an OpenSCAD
' script that models the panel and its boards, battens or shingles. Button1_Click checks and
' parses every input box into the shared fields, then opens file number 1 and writes a commented
' header. It then calls the generator for the chosen style, and that generator reads the same
' fields and appends geometry to the same open file number. GenSemicircle emits one outline per
' shingle through PrintAFishTail or PrintADiamond. Button3_Click and Button4_Click save and
' restore control states as "Name|Value" lines in a .CFG file, and the radio-button handlers show
' only the inputs a style uses.
Option Explicit On
Imports System.Console
Imports System.Drawing.Printing
Imports System.Math
Public Class Form1
    ''' <summary>
    ''' Form-level dimensions are filled in by Button1_Click and then read by the generators.
    ''' Between runs they keep whatever the last run parsed.
    ''' </summary>
    Dim HouseWidth As Decimal
    Dim HouseLength As Decimal
    Dim WallHeight As Decimal
    Dim SubstrateThickness As Decimal
    Dim RoofStyle As String
    Dim Version As String = "Version 0.06  22JUL22"
    ''' <summary>
    ''' Path of the most recently chosen file. The config save, config load and SCAD output all
    ''' overwrite it.
    ''' </summary>
    Dim OFID As String
    Dim crlf As String = vbCrLf
    Dim LeftEndBevel As Decimal
    Dim RightEndBevel As Decimal
    Dim ShingleWidth As Decimal
    Dim ShingleHeight As Decimal
    Dim HorizontalOffset As Decimal
    Dim BoardsPerRun As Integer
    Dim I As Integer
    Dim J As Integer
    Dim K As Integer
    Dim L As Integer
    Dim CurrentY As Decimal
    Dim VerticalOffset As Decimal
    Dim ShinglePitch As Decimal
    Dim ShingleThickness As Decimal
    Dim SeamHeight As Decimal
    Dim SectionWidth As Decimal
    ''' <summary>
    ''' Scratch results for bevel geometry. Both generators overwrite them before use.
    ''' </summary>
    Dim ThisCosine As Decimal
    Dim ThisSin As Decimal
    Dim RoofPitch As String
    Dim BrickWidth As Decimal
    Dim BrickHeight As Decimal
    Dim BrickThickness As Decimal
    Dim MortarWidth As Decimal
    Dim LogDiameter As Decimal
    Dim LogOffset As Decimal
    Dim LogOverlap As Decimal
    Dim CircleX(9) As Decimal
    Dim CircleY(9) As Decimal
    ''' <summary>
    ''' Read by Button1_Click for ShingleDepth and written by GenBoardBatten as the clapboardheight
    ''' and thisangle SCAD variables.
    ''' </summary>
    Dim ClapBoardHeight As Decimal
    Dim ClapBoardAngle As Decimal
    Dim ThisAngle As Decimal
    Dim ShingleDepth As Decimal
    ''' <summary>
    ''' These defaults stay in force whenever the roof-pitch combo text starts with none of
    ''' "Peaked", "Sloped" or "No Roof".
    ''' </summary>
    Dim RoofAngle As Decimal = 30
    Dim RoofType As String = "Peaked"
    Dim ShingleGutter As Decimal
    Dim Boardwidth As Decimal
    Dim BattenPerCent As Decimal
    Dim BattenHeight As Decimal
    ''' <summary>
    ''' Degrees become radians in this code as angle / 360 * 2 * Pi, so this six-decimal value
    ''' limits the precision of every angle.
    ''' </summary>
    Dim Pi As Decimal = 3.141592

    ''' <summary>
    ''' Sines at 15-degree steps, rounded to four places and held as Decimal so they mix with the
    ''' Decimal dimensions without conversion. PrintAFishTail places its arc points with them.
    ''' </summary>
    Dim sin00 As Decimal = 0.0
    Dim sin15 As Decimal = 0.2588
    Dim sin30 As Decimal = 0.5
    Dim sin45 As Decimal = 0.7071
    Dim sin60 As Decimal = 0.866
    Dim sin75 As Decimal = 0.9659
    Dim sin90 As Decimal = 1

    ''' <summary>
    ''' Cosines at the same 15-degree steps. Each one equals the sine of the complementary angle
    ''' above.
    ''' </summary>
    Dim cos00 As Decimal = 1
    Dim cos15 As Decimal = 0.9659
    Dim cos30 As Decimal = 0.866
    Dim cos45 As Decimal = 0.7071
    Dim cos60 As Decimal = 0.5
    Dim cos75 As Decimal = 0.2588
    Dim cos90 As Decimal = 0.0

    ''' <summary>
    ''' Tangents at the same steps. There is no 90-degree entry because the tangent is undefined
    ''' there.
    ''' </summary>
    Dim tan00 As Decimal = 0.0
    Dim tan15 As Decimal = 0.2679
    Dim tan30 As Decimal = 0.5774
    Dim tan45 As Decimal = 1
    Dim tan60 As Decimal = 1.7321
    Dim tan75 As Decimal = 3.7321

    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Fills the pitch list with 16 entries: eight Peaked, seven Sloped and "No Roof". Each angle
    ''' sits at characters 10 to 14 so that Mid can pull it out.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label12.Text = Version
        ComboBox1.Items.Add("Peaked - 00.00" & Chr(176) & " - Flat")
        ComboBox1.Items.Add("Peaked - 09.46" & Chr(176) & " - 2:12")
        ComboBox1.Items.Add("Peaked - 14.04" & Chr(176) & " - 3:12")
        ComboBox1.Items.Add("Peaked - 18.43" & Chr(176) & " - 4:12")
        ComboBox1.Items.Add("Peaked - 26.57" & Chr(176) & " - 6:12")
        ComboBox1.Items.Add("Peaked - 30.00" & Chr(176))
        ComboBox1.Items.Add("Peaked - 45.00" & Chr(176))
        ComboBox1.Items.Add("Peaked - 60.00" & Chr(176))

        ComboBox1.Items.Add("Sloped - 09.46" & Chr(176) & " - 2:12")
        ComboBox1.Items.Add("Sloped - 14.04" & Chr(176) & " - 3:12")
        ComboBox1.Items.Add("Sloped - 18.43" & Chr(176) & " - 4:12")
        ComboBox1.Items.Add("Sloped - 26.57" & Chr(176) & " - 6:12")
        ComboBox1.Items.Add("Sloped - 30.00" & Chr(176))
        ComboBox1.Items.Add("Sloped - 45.00" & Chr(176))
        ComboBox1.Items.Add("Sloped - 60.00" & Chr(176))

        ComboBox1.Items.Add("No Roof")

        ' "30.00°" does not start with any recognized prefix, so none of the three checks below
        ' fires and the 30 / Peaked values set on the next two lines stay in effect.
        ComboBox1.Text = "30.00" & Chr(176)
        RoofType = "Peaked"
        RoofAngle = 30
        If Mid(ComboBox1.Text, 1, 6) = "Peaked" Then
            RoofType = "Peaked"
            ' For "Peaked - 09.46° - 2:12", Mid from character 10 for 5 characters gives "09.46",
            ' which converts implicitly to 9.46. A hand-typed entry with a non-number in those
            ' positions throws here.
            RoofAngle = Mid(ComboBox1.Text, 10, 5)
        End If
        If Mid(ComboBox1.Text, 1, 6) = "Sloped" Then
            RoofType = "Sloped"
            RoofAngle = Mid(ComboBox1.Text, 10, 5)
        End If
        If Mid(ComboBox1.Text, 1, 7) = "No Roof" Then
            RoofType = "No Roof"
            RoofAngle = 0.0
        End If
    End Sub

    Private Sub TextBox17_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' End stops the process at once, without running form closing events.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        End
    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click

    End Sub

    Private Sub Label20_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Shows or hides the inputs the SemiCircle style reads: width, height, horizontal and vertical
    ''' offset, thickness and pitch.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked = True Then
            TextBox1.Visible = True
            TextBox2.Visible = True
            TextBox7.Visible = True
            TextBox8.Visible = True
            TextBox10.Visible = True
            TextBox11.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            Label7.Visible = True
            Label15.Visible = True
            Label16.Visible = True
            Label17.Visible = True
        Else
            TextBox1.Visible = False
            TextBox2.Visible = False
            TextBox7.Visible = False
            TextBox8.Visible = False
            TextBox10.Visible = False
            TextBox11.Visible = False
            Label2.Visible = False
            Label3.Visible = False
            Label7.Visible = False
            Label15.Visible = False
            Label16.Visible = False
            Label17.Visible = False
        End If
    End Sub

    Private Sub TextBox3_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox3.TextChanged

    End Sub

    Private Sub Label23_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs)
        MsgBox("This Feature Currently Not available.")
    End Sub

    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton10_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RadioButton9_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Shows or hides the Board/Batten inputs: seam height, section width and batten percentage.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            Label14.Visible = True
            Label4.Visible = True
            Label21.Visible = True
            TextBox4.Visible = True
            TextBox3.Visible = True
            TextBox15.Visible = True
        Else
            Label14.Visible = False
            Label4.Visible = False
            Label21.Visible = False
            TextBox4.Visible = False
            TextBox3.Visible = False
            TextBox15.Visible = False
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs)
        Notes.Text = ComboBox1.SelectedItem
    End Sub

    ''' <summary>
    ''' Fills in a preset. TextBox1, TextBox2, TextBox9 and TextBox15 are not touched and keep their
    ''' current text. Because "30.00°" matches no prefix, Button1_Click will keep the roof angle it
    ''' already holds. Setting RadioButton2 raises its CheckedChanged, which shows the Board/Batten
    ''' inputs.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        TextBox3.Text = "0.40"
        TextBox4.Text = "6.00"
        TextBox5.Text = "80.00"
        TextBox6.Text = "40.00"
        TextBox7.Text = "1.50"
        TextBox8.Text = "1.50"
        TextBox14.Text = "5.00"
        TextBox10.Text = "6.00"
        TextBox11.Text = "7.00"
        TextBox12.Text = "0.25"
        ComboBox1.Text = "30.00" & Chr(176)

        RadioButton2.Checked = True
        CheckBox1.Checked = True
        CheckBox2.Checked = False
        CheckBox3.Checked = True
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Shows or hides the width, height and horizontal-offset inputs for the Tile style.
    ''' </summary>
    Private Sub RadioButton11_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton11.CheckedChanged
        If RadioButton11.Checked = True Then
            TextBox1.Visible = True
            TextBox2.Visible = True
            TextBox7.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            Label7.Visible = True
        Else
            TextBox1.Visible = False
            TextBox2.Visible = False
            TextBox7.Visible = False
            Label2.Visible = False
            Label3.Visible = False
            Label7.Visible = False
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub RadioButton4_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged

    End Sub

    Private Sub Label18_Click(sender As Object, e As EventArgs) Handles Label18.Click

    End Sub

    Private Sub Label3_Click_1(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub TextBox8_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox8.TextChanged

    End Sub

    ''' <summary>
    ''' Same inputs as the SemiCircle style plus the gutter box TextBox12, which sets the gap
    ''' between shingles.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked = True Then
            TextBox1.Visible = True
            TextBox2.Visible = True
            TextBox7.Visible = True
            TextBox8.Visible = True
            TextBox10.Visible = True
            TextBox11.Visible = True
            TextBox12.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            Label7.Visible = True
            Label15.Visible = True
            Label16.Visible = True
            Label17.Visible = True
            Label18.Visible = True
        Else
            TextBox1.Visible = False
            TextBox2.Visible = False
            TextBox7.Visible = False
            TextBox8.Visible = False
            TextBox10.Visible = False
            TextBox11.Visible = False
            TextBox12.Visible = False
            Label2.Visible = False
            Label3.Visible = False
            Label7.Visible = False
            Label15.Visible = False
            Label16.Visible = False
            Label17.Visible = False
            Label18.Visible = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged

    End Sub

    Private Sub TextBox9_TextChanged(sender As Object, e As EventArgs) Handles TextBox9.TextChanged

    End Sub

    ''' <summary>
    ''' The Corrugated style shows only the first width box.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            Label2.Visible = True
            TextBox1.Visible = True
        Else
            Label2.Visible = False
            TextBox1.Visible = False
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged

    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs)
        If RadioButton4.Checked = True Then
            TextBox1.Visible = True
            TextBox2.Visible = True
            TextBox7.Visible = True
            TextBox11.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            Label7.Visible = True
            Label15.Visible = True
        Else
            TextBox1.Visible = False
            TextBox2.Visible = False
            TextBox7.Visible = False
            TextBox11.Visible = False
            Label2.Visible = False
            Label3.Visible = False
            Label7.Visible = False
            Label15.Visible = False
        End If
    End Sub

    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub

    ''' <summary>
    ''' Writes one "Name|Value" line per control. Me.Controls holds only the form's direct children,
    ''' so controls nested inside group boxes or panels are neither saved here nor found again by
    ''' Button4_Click.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim ThisValue As String
        Dim MyTextbox As TextBox
        Dim MyCheckBox As CheckBox
        Dim MyRadioButton As RadioButton
        Dim MyComboBox As ComboBox

        ' With no overwrite prompt, choosing an existing file replaces it without asking, because
        ' OpenMode.Output truncates the file.
        SaveFileDialog1.OverwritePrompt = False
        SaveFileDialog1.FileName = "*.CFG"
        SaveFileDialog1.DefaultExt = "CFG"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.Filter = "CFG|*.CFG"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            OFID = SaveFileDialog1.FileName
            ' File number 1 is the same number Button1_Click uses, so only one of these files can
            ' be open at a time.
            FileOpen(1, OFID, OpenMode.Output)
            Notes.Text = ""

            For Each MyTextbox In Me.Controls.OfType(Of TextBox)()
                ' Notes is skipped because it holds status messages, not parameters.
                If MyTextbox.Name <> "Notes" Then
                    ThisValue = MyTextbox.Text
                    If Len(ThisValue) = 0 Then
                        ' An empty box is saved as the literal "NULL". On load that word goes back
                        ' into the box, and Button1_Click then rejects it as non-numeric.
                        ThisValue = "NULL"
                    End If
                    PrintLine(1, MyTextbox.Name & "|" & ThisValue)
                End If
            Next

            For Each MyCheckBox In Me.Controls.OfType(Of CheckBox)()
                If MyCheckBox.Checked = True Then
                    ThisValue = "Checked"
                Else
                    ThisValue = "Unchecked"
                End If
                PrintLine(1, MyCheckBox.Name & "|" & ThisValue)
            Next

            ' Shows a message box for each radio button as it is written, so the save pauses once
            ' per button.
            For Each MyRadioButton In Me.Controls.OfType(Of RadioButton)()
                If MyRadioButton.Checked = True Then
                    ThisValue = "Checked"
                Else
                    ThisValue = "Unchecked"
                End If
                PrintLine(1, MyRadioButton.Name & "|" & ThisValue)
                MsgBox(MyRadioButton.Name & "|" & ThisValue)
            Next

            ' A second "RadioButtonN|TRUE" record is written for the checked style. Button4_Click
            ' restores radio buttons only from these TRUE records and ignores the
            ' Checked/Unchecked lines.
            If RadioButton1.Checked = True Then
                PrintLine(1, "RadioButton1" & "|" & "TRUE")
            End If
            If RadioButton2.Checked = True Then
                PrintLine(1, "RadioButton2" & "|" & "TRUE")
            End If
            If RadioButton3.Checked = True Then
                PrintLine(1, "RadioButton3" & "|" & "TRUE")
            End If
            If RadioButton4.Checked = True Then
                PrintLine(1, "RadioButton4" & "|" & "TRUE")
            End If
            If RadioButton5.Checked = True Then
                PrintLine(1, "RadioButton5" & "|" & "TRUE")
            End If
            If RadioButton6.Checked = True Then
                PrintLine(1, "RadioButton6" & "|" & "TRUE")
            End If
            If RadioButton11.Checked = True Then
                PrintLine(1, "RadioButton11" & "|" & "TRUE")
            End If

            ' The combo text is saved as it stands, degree sign included, so Button1_Click can
            ' parse it again after a load.
            For Each MyComboBox In Me.Controls.OfType(Of ComboBox)()
                PrintLine(1, MyComboBox.Name & "|" & MyComboBox.Text)
            Next

            Notes.Text = "Parameters Saved To " & OFID

            FileClose(1)
        End If

    End Sub

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub TextBox10_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Reads a .CFG file back into the controls. Cancelling the dialog leaves the file name as
    ''' "*.CFG", which FileExists rejects, so nothing is loaded.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim ThisLine As String = ""
        Dim iname As String = ""
        Dim ivalue As String = ""
        Dim wrkstr As String = ""
        Dim mypos As Integer
        OpenFileDialog1.FileName = "*.CFG"
        OpenFileDialog1.ShowDialog()
        OFID = OpenFileDialog1.FileName

        If My.Computer.FileSystem.FileExists(OFID) Then
            FileOpen(1, OFID, OpenMode.Input)
            Do While Not (EOF(1))
                ' Input reads one comma-delimited field, not a whole line. A saved text value that
                ' contains a comma is split in two, and the second piece lacks a bar and so
                ' produces the illegal-line message.
                Input(1, ThisLine)
                mypos = InStr(ThisLine, "|")
                ' On a line without a bar, iname and ivalue keep the previous line's values, so
                ' the checks below apply the previous entry again.
                If mypos > 0 Then
                    iname = Mid(ThisLine, 1, mypos - 1)
                    ' The length of 999 takes the rest of the line after the bar.
                    ivalue = Mid(ThisLine, mypos + 1, 999)
                Else
                    MsgBox("Illegal Configuration Input Line" & ThisLine)
                End If
                ' A prefix check first, then an exact name match. Names that match no control on
                ' the form are ignored.
                If Mid(iname, 1, 7) = "TextBox" Then
                    Dim mytextbox As TextBox
                    For Each mytextbox In Me.Controls.OfType(Of TextBox)()
                        wrkstr = mytextbox.Name
                        If wrkstr = iname Then
                            mytextbox.Text = ivalue
                        End If
                    Next
                End If
                If Mid(iname, 1, 8) = "CheckBox" Then
                    Dim myCheckbox As CheckBox
                    For Each myCheckbox In Me.Controls.OfType(Of CheckBox)()
                        wrkstr = myCheckbox.Name
                        If wrkstr = iname Then
                            ' Values other than "Checked" or "Unchecked" leave the box as it was.
                            If ivalue = "Checked" Then
                                myCheckbox.Checked = True
                            End If
                            If ivalue = "Unchecked" Then
                                myCheckbox.Checked = False
                            End If
                        End If
                    Next
                End If

                If iname = "RadioButton1" Then
                    If ivalue = "TRUE" Then
                        ' Setting Checked raises the button's CheckedChanged, so the visible
                        ' inputs follow the restored style.
                        RadioButton1.Checked = True
                    End If
                End If
                If iname = "RadioButton2" Then
                    If ivalue = "TRUE" Then
                        RadioButton2.Checked = True
                    End If
                End If
                If iname = "RadioButton3" Then
                    If ivalue = "TRUE" Then
                        RadioButton3.Checked = True
                    End If
                End If
                If iname = "RadioButton4" Then
                    If ivalue = "TRUE" Then
                        RadioButton4.Checked = True
                    End If
                End If
                If iname = "RadioButton5" Then
                    If ivalue = "TRUE" Then
                        RadioButton5.Checked = True
                    End If
                End If
                If iname = "RadioButton6" Then
                    If ivalue = "TRUE" Then
                        RadioButton6.Checked = True
                    End If
                End If
                If iname = "RadioButton11" Then
                    If ivalue = "TRUE" Then
                        RadioButton11.Checked = True
                    End If
                End If

                If Mid(iname, 1, 8) = "ComboBox" Then
                    Dim myComboBox As ComboBox
                    For Each myComboBox In Me.Controls.OfType(Of ComboBox)()
                        wrkstr = myComboBox.Name
                        If wrkstr = iname Then
                            myComboBox.Text = ivalue
                        End If
                    Next
                End If


            Loop
            FileClose(1)

        End If

    End Sub

    ''' <summary>
    ''' Parses and checks every input, then writes the .SCAD file. All fourteen numeric boxes are
    ''' parsed whatever the style, so even hidden boxes must hold numbers. Each failure shows its
    ''' own message, and focus ends on the last failing box.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim CurrentY As Decimal
        Dim MyError As Boolean = False
        If IsNumeric(TextBox1.Text) = True Then
            ShingleWidth = CDec(TextBox1.Text)
        Else
            MsgBox("Section Width Is Not numeric")
            MyError = True
            TextBox1.Focus()
        End If

        If IsNumeric(TextBox2.Text) = True Then
            ShingleHeight = CDec(TextBox2.Text)
        Else
            MsgBox("Section Height Is Not numeric")
            MyError = True
            TextBox2.Focus()
        End If

        If IsNumeric(TextBox3.Text) = True Then
            SeamHeight = CDec(TextBox3.Text)
        Else
            MsgBox("Seam Height Is Not numeric")
            MyError = True
            TextBox3.Focus()
        End If


        If IsNumeric(TextBox4.Text) = True Then
            SectionWidth = CDec(TextBox4.Text)
        Else
            MsgBox("Section Width Is Not numeric")
            MyError = True
            TextBox4.Focus()
        End If


        If IsNumeric(TextBox5.Text) = True Then
            HouseWidth = CDec(TextBox5.Text)
        Else
            MsgBox("House Width Is Not numeric")
            MyError = True
            TextBox5.Focus()
        End If


        If IsNumeric(TextBox6.Text) = True Then
            HouseLength = CDec(TextBox6.Text)
        Else
            MsgBox("House Length Is Not numeric")
            MyError = True
            TextBox6.Focus()
        End If


        If IsNumeric(TextBox7.Text) = True Then
            HorizontalOffset = CDec(TextBox7.Text)
        Else
            MsgBox("Horizontal Offset Is Not numeric")
            MyError = True
            TextBox7.Focus()
        End If

        If IsNumeric(TextBox11.Text) = True Then
            ShinglePitch = CDec(TextBox11.Text)
        Else
            MsgBox("Shingle Pitch Is Not numeric")
            MyError = True
            TextBox11.Focus()
        End If

        If IsNumeric(TextBox12.Text) = True Then
            ShingleGutter = CDec(TextBox12.Text)
        Else
            MsgBox("Shingle gutter Is Not numeric")
            MyError = True
            TextBox12.Focus()
        End If

        If IsNumeric(TextBox8.Text) = True Then
            ShingleThickness = CDec(TextBox8.Text)
        Else
            MsgBox("Shingle Thickness Is Not numeric")
            MyError = True
            TextBox8.Focus()
        End If

        If IsNumeric(TextBox9.Text) = True Then
            SubstrateThickness = CDec(TextBox9.Text)
        Else
            MsgBox("Substrate Thickness Is Not numeric")
            MyError = True
            TextBox9.Focus()
        End If


        If IsNumeric(TextBox10.Text) = True Then
            VerticalOffset = CDec(TextBox10.Text)
        Else
            MsgBox("Vertical Offset Is Not numeric")
            MyError = True
            TextBox10.Focus()
        End If

        If IsNumeric(TextBox14.Text) = True Then
            Boardwidth = CDec(TextBox14.Text)
        Else
            MsgBox("Raftr Tail Length Is Not numeric")
            MyError = True
            TextBox14.Focus()
        End If

        If IsNumeric(TextBox15.Text) = True Then
            BattenPerCent = CDec(TextBox15.Text)
        Else
            MsgBox("Batten % Is Not numeric")
            MyError = True
            TextBox15.Focus()
        End If

        ' If more than one button is checked, the last matching test wins. If none is checked,
        ' RoofStyle keeps its value from the previous run.
        If RadioButton1.Checked = True Then
            RoofStyle = "Flat Roof"
        End If
        If RadioButton2.Checked = True Then
            RoofStyle = "Board/Batten"
        End If
        If RadioButton3.Checked = True Then
            RoofStyle = "Corrugted"
        End If

        If RadioButton4.Checked = True Then
            RoofStyle = "Tab"
        End If
        If RadioButton5.Checked = True Then
            RoofStyle = "SemiCircle"
        End If
        If RadioButton6.Checked = True Then
            RoofStyle = "Diamond"
        End If
        If RadioButton11.Checked = True Then
            RoofStyle = "Tile"
        End If

        ' The generators step by these widths and offsets until they pass the panel and divide by
        ' the widths, so a value of zero or less would never end their loops or would throw.
        If MyError = False And RoofStyle = "Board/Batten" And SectionWidth <= 0 Then
            MsgBox("Section Width Must Be Greater Than Zero")
            MyError = True
            TextBox4.Focus()
        End If
        If MyError = False And (RoofStyle = "SemiCircle" Or RoofStyle = "Diamond") Then
            If VerticalOffset <= 0 Then
                MsgBox("Vertical Offset Must Be Greater Than Zero")
                MyError = True
                TextBox10.Focus()
            End If
            If ShingleWidth <= 0 Or ShingleWidth + ShingleGutter <= 0 Then
                MsgBox("Shingle Width And Shingle Width Plus Gutter Must Be Greater Than Zero")
                MyError = True
                TextBox1.Focus()
            End If
        End If

        If MyError = False Then

            ' When the combo text has no recognized prefix, RoofType and RoofAngle keep the values
            ' from Form1_Load or the last run. For example, "30.00°" leaves the angle at 30.
            If Mid(ComboBox1.Text, 1, 6) = "Peaked" Then
                RoofType = "Peaked"
                RoofAngle = Mid(ComboBox1.Text, 10, 5)
            End If
            If Mid(ComboBox1.Text, 1, 6) = "Sloped" Then
                RoofType = "Sloped"
                RoofAngle = Mid(ComboBox1.Text, 10, 5)
            End If
            If Mid(ComboBox1.Text, 1, 7) = "No Roof" Then
                RoofType = "No Roof"
                RoofAngle = 0.0
            End If

            Notes.Text = ""
            ' Unlike the config save, the script save asks before replacing an existing file.
            SaveFileDialog1.OverwritePrompt = True
            SaveFileDialog1.FileName = "*.SCAD"
            SaveFileDialog1.DefaultExt = "SCAD"
            SaveFileDialog1.AddExtension = True
            SaveFileDialog1.Filter = "SCAD|*.SCAD"

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                OFID = SaveFileDialog1.FileName
                FileOpen(1, OFID, OpenMode.Output)
                ' Header lines start with "//", so OpenSCAD treats them as comments and they do
                ' not affect the model.
                PrintLine(1, "//Processing Roofing " & Today & " " & TimeOfDay)
                PrintLine(1, "//")
                PrintLine(1, "//Roof Style = " & RoofStyle)
                PrintLine(1, "//Roof Type = " & RoofType)
                PrintLine(1, "//Panel Width = " & HouseWidth)
                PrintLine(1, "//Panel Length = " & HouseLength)
                PrintLine(1, "//Substrate Thickness = " & SubstrateThickness)
                PrintLine(1, "//Wall Height = " & WallHeight)
                PrintLine(1, "//Roof Pitch = " & ComboBox1.Text)
                PrintLine(1, "//Roof Angle = " & RoofAngle)
                PrintLine(1, "//Shingle Pitch = " & ShinglePitch)
                PrintLine(1, "//Shingle Gutter = " & ShingleGutter)
                PrintLine(1, "//Vertical Offset = " & VerticalOffset)

                If RoofStyle = "Flat Roof" Then
                    '********************************************************************* 
                    '*                       GENERATE FLAT ROOF
                    '********************************************************************* 

                End If

                If RoofStyle = "Board/Batten" Then
                    PrintLine(1, "//Board Width = " & Boardwidth)
                    PrintLine(1, "//Batten % = " & BattenPerCent)
                    PrintLine(1, "//BattenHeight = " & BattenHeight)
                    PrintLine(1, "sectionwidth = " & SectionWidth & ";")
                End If

                PrintLine(1, "")
                '********************************************************************* 
                '*                       CLAPBOARD 
                '********************************************************************* 

                If RoofStyle = "Board/Batten" Then
                    CurrentY = 0.0
                    I = 0
                    ' Converts degrees to radians before calling Tan, for example 30 / 360 * 2 *
                    ' Pi, which is about 0.5236.
                    ThisAngle = Tan(ClapBoardAngle / 360.0 * 2 * Pi)
                    ShingleDepth = ClapBoardHeight * ThisAngle
                    PrintLine(1, "")
                    PrintLine(1, "//***************************************************************")
                    PrintLine(1, "")
                    GenBoardBatten()
                End If

                '********************************************************************* 
                '*                       GENERATE SEMICIRCLE ROOFING
                '********************************************************************* 

                If RoofStyle = "SemiCircle" Or RoofStyle = "Diamond" Then
                    ' These become OpenSCAD variables. The doubled quotes put roofstyle out as a
                    ' quoted string.
                    PrintLine(1, "//Section Width = " & ShingleWidth)
                    PrintLine(1, "//Section Height = " & ShingleHeight)
                    PrintLine(1, "shinglewidth = " & ShingleWidth & ";")
                    PrintLine(1, "shingleheight = " & ShingleHeight & ";")
                    PrintLine(1, "shinglepitch = " & ShinglePitch & ";")
                    PrintLine(1, "shinglethickness = " & ShingleThickness & ";")
                    PrintLine(1, "verticaloffset = " & VerticalOffset & ";")
                    PrintLine(1, "roofstyle = """ & RoofStyle & """;")
                    GenSemicircle()
                End If

                FileClose(1)
                Notes.Text = "Process Complete"
            End If
        End If
    End Sub

    Public Sub GenFlatWall()

    End Sub

    ''' <summary>
    ''' Writes the board-and-batten panel as a difference whose first child is a union of a
    ''' substrate slab and the battens. The optional top bevel follows as the part subtracted. File
    ''' number 1 must already be open, and SectionWidth must be above zero, which Button1_Click
    ''' checks.
    ''' </summary>
    Public Sub GenBoardBatten()
        Dim BattenWidth As Decimal
        Dim BoardStart As Decimal
        PrintLine(1, "substratethickness = " & SubstrateThickness & ";")
        PrintLine(1, "clapboardheight = " & ClapBoardHeight & ";")
        PrintLine(1, "thisangle = " & ClapBoardAngle & ";")
        ' OpenSCAD evaluates this when rendering, and its sin takes degrees.
        PrintLine(1, "clapboardwidth = sin(thisangle) * clapboardheight;")
        PrintLine(1, "houselength = " & HouseLength & ";")
        PrintLine(1, "housewidth = " & HouseWidth & ";")
        PrintLine(1, "wallheight = " & WallHeight & ";")
        PrintLine(1, "rooftype = """ & RoofType & """;")
        PrintLine(1, "battenpercent = " & BattenPerCent & "; ")
        PrintLine(1, "boardwidth = " & Boardwidth & "; ")
        PrintLine(1, "seamheight = " & SeamHeight & "; ")
        PrintLine(1, "roofangle = " & RoofAngle & ";")
        PrintLine(1, "shinglegutter = " & ShingleGutter & "; ")


        PrintLine(1, "maxrow = (wallheight / clapboardheight) + 1;")
        PrintLine(1, "bevelsize = clapboardwidth + substratethickness + 0.001;")
        PrintLine(1, "wallthickness = substratethickness + clapboardwidth;")
        ' Only whole sections fit. The leftover is split between the two sides: 80 / 6 = 13.33, so
        ' 13 sections, 2 left over and BoardStart = 1.
        Dim myBoards As Decimal = HouseWidth / SectionWidth
        Dim myIntBoards As Integer = Int(myBoards)
        BoardStart = ((myBoards - myIntBoards) * SectionWidth) / 2.0
        BattenWidth = BattenPerCent * SectionWidth / 100.0
        PrintLine(1, "numberofboards = housewidth / sectionwidth;")
        PrintLine(1, " ")
        PrintLine(1, " ")
        PrintLine(1, " ")
        PrintLine(1, "difference ()")
        PrintLine(1, "{")
        PrintLine(1, "union()")
        PrintLine(1, "{")
        PrintLine(1, "cube ([" & HouseWidth & ", " & HouseLength & "," & SubstrateThickness & "]);")
        PrintLine(1, " ")
        PrintLine(1, " ")
        PrintLine(1, " ")
        PrintLine(1, "//calculate battens")

        myBoards = HouseWidth / SectionWidth
        myIntBoards = Int(myBoards)
        ' Shifts the first batten left by half a section-based batten width, then resizes the cube
        ' by board width. With BattenPerCent 10, SectionWidth 6 and Boardwidth 5, the shift is 0.3
        ' (start 0.7) and each batten is 0.5 wide.
        BoardStart = ((myBoards - myIntBoards) * SectionWidth) / 2.0 - BattenWidth / 2.0
        BattenWidth = BattenPerCent * Boardwidth / 100.0
        ' Places one batten per section line while the start is still inside the panel. With the
        ' numbers above, the starts run 0.7, 6.7 … 78.7, giving 14 battens. Each batten is
        ' SeamHeight taller than the substrate.
        While BoardStart < HouseWidth
            PrintLine(1, "   translate([" & BoardStart & ", " & 0 & ", 0])")
            PrintLine(1, "      cube([" & BattenWidth & ", " & HouseLength & ", " & SubstrateThickness + SeamHeight & "]);")
            BoardStart = BoardStart + SectionWidth
        End While
        PrintLine(1, "")
        PrintLine(1, "")
        PrintLine(1, "//top bevel")
        ' Base length of the bevel triangle. At 30 degrees with thickness 1.0 + 0.4, it is about
        ' 0.866 × 1.4 = 1.212.
        ThisCosine = Cos(RoofAngle / 360.0 * 2 * Pi) * (SubstrateThickness + SeamHeight)
        ' Closing the union here makes the bevel below the part that the difference cuts away.
        PrintLine(1, "}")
        If CheckBox3.Checked = True Then
            ' The bevel is a right-triangle prism with legs ThisCosine and the full batten height.
            ' It is extruded the full panel width at the far end (y = houselength) and trims the
            ' top edge there.
            PrintLine(1, "   translate([housewidth,houselength,0])")
            PrintLine(1, "            rotate([90,0,-90])")
            PrintLine(1, "            color([0,0,1])")
            PrintLine(1, "            linear_extrude(" & HouseWidth & ")")
            PrintLine(1, "            polygon(points =[[0, 0],[" & ThisCosine & ",0],[0," & SubstrateThickness + SeamHeight & "],[0, 0]]);")
        End If
        PrintLine(1, "}")
    End Sub

    Public Sub GenCorrugated()

    End Sub

    Public Sub GenTab()

    End Sub

    Public Sub GenTile()

    End Sub


    ''' <summary>
    ''' Lays shingles in rows stepped by VerticalOffset. Within a row they step by ShingleWidth plus
    ''' the gutter, and each shingle is tilted by the negative ShinglePitch and drawn by
    ''' PrintAFishTail or PrintADiamond. Each new row is shifted by HorizontalOffset. Afterwards,
    ''' cubes beyond both side edges and an optional top wedge are subtracted from the union.
    ''' </summary>
    Public Sub GenSemicircle()
        Dim xoffset As Decimal
        Dim yoffset As Decimal
        Dim roffset As Decimal
        Dim roffset2 As Decimal
        Dim shinglecount As Integer
        Dim ShingleHalf As Decimal
        PrintLine(1, "panelwidth = " & HouseWidth & ";")
        PrintLine(1, "panellength = " & HouseLength & ";")
        PrintLine(1, "substratethickness = " & SubstrateThickness & ";")
        PrintLine(1, "shinglegutter = " & ShingleGutter & "; ")

        PrintLine(1, "//")
        ' Only whole shingles count, as in GenBoardBatten. An 80 mm panel with 6 mm shingles gives
        ' 13.33, so 13 and ShingleHalf = (80 - 78) / 2 = 1. A ShingleWidth of zero throws here.
        shinglecount = Int(HouseWidth / ShingleWidth)

        ShingleHalf = (HouseWidth - shinglecount * ShingleWidth) / 2
        ' Starts one full step left so that the first increment lands on the centred position.
        ' With ShingleHalf 1, width 6 and gutter 0.25, xoffset is -7.25 and the first shingle sits
        ' at -1.
        xoffset = 0 - ShingleHalf - ShingleWidth - ShingleGutter
        roffset = xoffset
        ' The first increment puts row one at y = ShingleHeight. Because each outline hangs down
        ' to -ShingleHeight, that row's lowest point is at y = 0.
        yoffset = 0 - VerticalOffset + ShingleHeight
        PrintLine(1, "difference()")
        PrintLine(1, "{")
        PrintLine(1, "")
        PrintLine(1, "union()")
        PrintLine(1, "{")
        ' The test runs before the increment, so the last row can land beyond HouseLength. With
        ' length 40, offset 7 and height 6, the rows sit at 6, 13, 20, 27, 34 and 41.
        While yoffset <= HouseLength + 0.01
            yoffset = yoffset + VerticalOffset
            ' The test also runs before the increment, so a row's last shingle can start past
            ' HouseWidth. The side cube subtracted below trims it.
            While xoffset < HouseWidth
                xoffset = xoffset + ShingleWidth + ShingleGutter
                PrintLine(1, "translate([" & xoffset & "," & yoffset & ", 0  ])")
                PrintLine(1, "rotate([" & 0 - ShinglePitch & ", 0 , 0])")
                PrintLine(1, "{")
                If RoofStyle = "SemiCircle" Then
                    PrintAFishTail()
                End If
                If RoofStyle = "Diamond" Then
                    PrintADiamond()
                End If

                PrintLine(1, "}")
                PrintLine(1, "")
            End While
            ' Shifts the row start by HorizontalOffset and steps back one width whenever the
            ' shingle would no longer cover x = 0. From -7.25 with offset 1.5: -5.75 + 6 > 0, so
            ' the start becomes -11.75 and that row's first shingle lands at -5.5.
            xoffset = roffset + HorizontalOffset
            If xoffset + ShingleWidth > 0 Then
                xoffset = xoffset - ShingleWidth
            End If
            roffset = xoffset
        End While
        PrintLine(1, "}   //end of union")
        ' Two cubes, each two shingle widths wide, one left of x = 0 and one right of HouseWidth.
        ' Subtracting them trims the shingles that overhang the sides.
        PrintLine(1, "translate([" & -2 * ShingleWidth & ", 0, 0.00])")
        PrintLine(1, "{cube([" & 2 * ShingleWidth & "," & HouseLength + ShingleWidth & ", " & ShingleHeight & "]);}")
        PrintLine(1, "")
        PrintLine(1, "translate([" & HouseWidth & ", 0, 0.00])")
        PrintLine(1, "{cube([" & 2 * ShingleWidth & "," & HouseLength + ShingleWidth & ", " & ShingleHeight & "]);}")
        If CheckBox3.Checked = True Then
            PrintLine(1, "")
            PrintLine(1, "//start of top bevel")
            PrintLine(1, "")
            ThisCosine = Cos((RoofAngle - (ShinglePitch / 360.0)) * 2 * Pi) * ShingleHeight
            ThisCosine = Cos((60 - (ShinglePitch / 360.0)) * 2 * Pi)
            roffset2 = ThisCosine * ShingleHeight
            ThisSin = Sin((4 / 12) * Pi) * (ShingleHeight)
            ' A slab laid at the far end and tilted by the roof angle. It cuts the shingles that
            ' run past the panel end to match the roof slope.
            PrintLine(1, "translate([0," & HouseLength & ",  0])")
            PrintLine(1, "rotate([" & 0 - RoofAngle & ",0,0])")
            PrintLine(1, "cube([" & HouseWidth + 0.01 & ", " & ShingleHeight & ", " & ShingleHeight & "]);")
        End If
        PrintLine(1, "}  //end of difference")


        FileClose(1)
    End Sub

    ''' <summary>
    ''' Writes one shingle outline as 16 points, extruded by ShingleThickness. The outline runs
    ''' along the top edge from (0,0) to (W,0), down the right side to dy, then around a half circle
    ''' of radius W/2 centred at (W/2, dy) in 15-degree steps, up the left side, and back to the
    ''' start. Array slot 0 is not used.
    ''' </summary>
    Public Sub PrintAFishTail()
        Dim xa(16) As Decimal
        Dim ya(16) As Decimal
        Dim dx As Decimal
        Dim dy As Decimal
        dx = ShingleWidth / 2
        ' Straight sides stop half a width above the bottom so the arc ends exactly ShingleHeight
        ' down. With W 6 and H 6, dy is -3 and the lowest point is (3, -6). If ShingleHeight is
        ' less than half the width, dy is positive and the arc rises above the top edge.
        dy = 0 - (ShingleHeight - ShingleWidth / 2)
        xa(1) = 0
        ya(1) = 0
        xa(2) = ShingleWidth
        ya(2) = 0
        xa(3) = ShingleWidth
        ya(3) = dy
        ' The first arc point, 15 degrees below the right end. With W 6 and dy -3, it is (3 +
        ' 0.9659 × 3, -3 - 0.2588 × 3) = (5.8977, -3.7764).
        xa(4) = dx + cos15 * ShingleWidth / 2
        ya(4) = dy - sin15 * ShingleWidth / 2

        xa(5) = dx + cos30 * ShingleWidth / 2
        ya(5) = dy - sin30 * ShingleWidth / 2

        xa(6) = dx + cos45 * ShingleWidth / 2
        ya(6) = dy - sin45 * ShingleWidth / 2

        xa(7) = dx + cos60 * ShingleWidth / 2
        ya(7) = dy - sin60 * ShingleWidth / 2

        xa(8) = dx + cos75 * ShingleWidth / 2
        ya(8) = dy - sin75 * ShingleWidth / 2

        xa(9) = dx
        ya(9) = dy - ShingleWidth / 2

        xa(10) = dx - cos75 * ShingleWidth / 2
        ya(10) = dy - sin75 * ShingleWidth / 2

        xa(11) = dx - cos60 * ShingleWidth / 2
        ya(11) = dy - sin60 * ShingleWidth / 2

        xa(12) = dx - cos45 * ShingleWidth / 2
        ya(12) = dy - sin45 * ShingleWidth / 2

        xa(13) = dx - cos30 * ShingleWidth / 2
        ya(13) = dy - sin30 * ShingleWidth / 2

        xa(14) = dx - cos15 * ShingleWidth / 2
        ya(14) = dy - sin15 * ShingleWidth / 2

        xa(15) = 0
        ya(15) = 0 - ShingleHeight + ShingleWidth / 2

        xa(16) = 0
        ya(16) = 0

        PrintLine(1, "{")
        PrintLine(1, "   linear_extrude(" & ShingleThickness & ")")
        PrintLine(1, "      polygon(points =[")
        PrintLine(1, "[" & xa(1) & ", " & ya(1) & "], ")
        PrintLine(1, "[ " & xa(2) & ", " & ya(2) & "], ")
        PrintLine(1, "[ " & xa(3) & ", " & ya(3) & "], ")
        PrintLine(1, "[ " & xa(4) & ", " & ya(4) & "], ")
        PrintLine(1, "[ " & xa(5) & ", " & ya(5) & "], ")
        PrintLine(1, "[ " & xa(6) & ", " & ya(6) & "], ")
        PrintLine(1, "[ " & xa(7) & ", " & ya(7) & "], ")
        PrintLine(1, "[ " & xa(8) & ", " & ya(8) & "], ")
        PrintLine(1, "[ " & xa(9) & ", " & ya(9) & "], ")
        PrintLine(1, "[ " & xa(10) & ", " & ya(10) & "], ")
        PrintLine(1, "[ " & xa(11) & ", " & ya(11) & "], ")
        PrintLine(1, "[ " & xa(12) & ", " & ya(12) & "], ")
        PrintLine(1, "[ " & xa(13) & ", " & ya(13) & "], ")
        PrintLine(1, "[ " & xa(14) & ", " & ya(14) & "], ")

        PrintLine(1, "[ " & xa(15) & ", " & ya(15) & "], ")
        ' Repeats the first point so the outline closes on itself.
        PrintLine(1, "[ " & xa(16) & ", " & ya(16) & "] ")
        PrintLine(1, "]);")
        PrintLine(1, "}")


    End Sub

    ''' <summary>
    ''' Draws the same shingle as PrintAFishTail, but replaces the arc with a single point at (W/2,
    ''' -ShingleHeight), giving a pointed bottom. With W 6 and H 6, the points are (0,0), (6,0),
    ''' (6,-3), (3,-6), (0,-3) and back to (0,0).
    ''' </summary>
    Public Sub PrintADiamond()
        Dim xa(6) As Decimal
        Dim ya(6) As Decimal
        Dim dx As Decimal
        Dim dy As Decimal
        dx = ShingleWidth / 2
        dy = 0 - (ShingleHeight - ShingleWidth / 2)
        xa(1) = 0
        ya(1) = 0

        xa(2) = ShingleWidth
        ya(2) = 0

        xa(3) = ShingleWidth
        ya(3) = dy

        xa(4) = dx
        ya(4) = dy - ShingleWidth / 2

        xa(5) = 0
        ya(5) = 0 - ShingleHeight + ShingleWidth / 2

        xa(6) = 0
        ya(6) = 0

        PrintLine(1, "{")
        PrintLine(1, "   linear_extrude(" & ShingleThickness & ")")
        PrintLine(1, "      polygon(points =[")
        PrintLine(1, "[" & xa(1) & ", " & ya(1) & "], ")
        PrintLine(1, "[ " & xa(2) & ", " & ya(2) & "], ")
        PrintLine(1, "[ " & xa(3) & ", " & ya(3) & "], ")
        PrintLine(1, "[ " & xa(4) & ", " & ya(4) & "], ")
        PrintLine(1, "[ " & xa(5) & ", " & ya(5) & "], ")
        PrintLine(1, "[ " & xa(6) & ", " & ya(6) & "] ")
        PrintLine(1, "]);")
        PrintLine(1, "}")

    End Sub

End Class
