''' <summary>One test for each job of the Roofing window, through a real Form1.</summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new FormTests for each test, so every test starts from a freshly loaded Form1
    ''' with its default values, and Dispose closes it afterwards.
    ''' </summary>
    Private ReadOnly form As New Roofing.Form1()

    Public Sub New()
        ' The window must be shown, because a control's Visible reads false while its parent is
        ' hidden, which would break the visibility asserts.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    <Fact>
    Public Sub StartAndExit()
        Dim exitButton = Find(form, "Button2")
        ' Finds the centre of the Exit button relative to the form's client origin, ready to
        ' replay in the launched copy. For example, a button at client (200,150) sized 80x24 gives
        ' a target of (240,162).
        Dim target = exitButton.PointToScreen(New Point(exitButton.Width \ 2, exitButton.Height \ 2)) - New Size(form.PointToScreen(Point.Empty))
        ' Hides this in-process window so it cannot lie over the launched window where xdotool's
        ' click lands at the pointer.
        form.Hide()
        Application.DoEvents()
        ' Runs the built Roofing.exe as a separate process under mono, with its path quoted so
        ' spaces in the directory survive.
        Dim program = Process.Start("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Roofing.exe") & """")
        ' The window may be drawn before it takes clicks, so the click is repeated until Exit ends it.
        Dim click = $"search --onlyvisible --pid {program.Id} --name ""Roofing and Rafters"" mousemove --window %1 {target.X} {target.Y} click 1"
        ' Allows up to 30 rounds, each waiting one second for the process to end before clicking
        ' again.
        For attempt = 1 To 30
            If program.WaitForExit(1000) Then Exit For
            Process.Start("xdotool", click).WaitForExit()
        Next
        Dim ended = program.HasExited
        ' A window that never closed is killed, so a failing run does not leave a process behind
        ' before the assert reports it.
        If Not ended Then program.Kill()
        Assert.True(ended)
        Assert.Equal(0, program.ExitCode)
    End Sub

    <Fact>
    Public Sub LoadFillsTheForm()
        Assert.Equal("Version 0.06  22JUL22", Find(form, "Label12").Text)
        Dim items = CType(Find(form, "ComboBox1"), ComboBox).Items
        ' The pitch list is filled on load with 16 entries; the test checks a peaked entry, a
        ' sloped entry and the last one.
        Assert.Equal(16, items.Count)
        Assert.Equal("Peaked - 26.57° - 6:12", items(4))
        Assert.Equal("Sloped - 09.46° - 2:12", items(8))
        Assert.Equal("No Roof", items(15))
    End Sub

    <Fact>
    Public Sub StyleChoiceShowsItsFields()
        ' Switching to the style that GenerateSemiCircle uses shows its fields and hides the
        ' default style's fields; RadioButton2 then restores them.
        CType(Find(form, "RadioButton5"), RadioButton).PerformClick()
        Assert.True(Find(form, "TextBox1").Visible)
        Assert.True(Find(form, "TextBox10").Visible)
        Assert.False(Find(form, "TextBox4").Visible)
        Assert.False(Find(form, "TextBox15").Visible)
        CType(Find(form, "RadioButton2"), RadioButton).PerformClick()
        Assert.False(Find(form, "TextBox1").Visible)
        Assert.True(Find(form, "TextBox4").Visible)
        Assert.True(Find(form, "TextBox15").Visible)
    End Sub

    <Fact>
    Public Sub GenerateBoardBatten()
        ' Sets a panel of width 50, depth 30 and thickness 2, with battens every 8 and a 10% gap.
        Fill("TextBox5", "50", "TextBox6", "30", "TextBox9", "2", "TextBox4", "8", "TextBox3", "0.5", "TextBox15", "10")
        Dim lines = Generate()
        Assert.Contains("cube ([50, 30,2]);", lines)
        ' 50 / 8 leaves 2 over, so the pattern starts 1 in, less half of 10% of 8.
        Dim battens = lines.Where(Function(l) l.EndsWith(", 0, 0])")).ToList()
        ' Splitting on '[' and ',' takes each batten's x position. 50 mod 8 = 2, and 1 − 0.4 =
        ' 0.6, then steps of 8 give seven starts up to 48.6.
        Assert.Equal({"0.6", "8.6", "16.6", "24.6", "32.6", "40.6", "48.6"}, battens.Select(Function(l) l.Split("["c, ","c)(1)))
        Assert.Equal(7, lines.Where(Function(l) l = "      cube([0.5, 30, 2.5]);").Count())
        ' Compares the polygon text exactly, float digits included, so any change in number
        ' formatting fails this line.
        Assert.Contains("            polygon(points =[[0, 0],[2.16506364562562,0],[0,2.5],[0, 0]]);", lines)
        Assert.Equal("Process Complete", Find(form, "Notes").Text)
    End Sub

    <Fact>
    Public Sub GenerateSemiCircle()
        CType(Find(form, "RadioButton5"), RadioButton).PerformClick()
        Fill("TextBox5", "20", "TextBox6", "10", "TextBox1", "4", "TextBox2", "5", "TextBox10", "4", "TextBox7", "2", "TextBox12", "0.5")
        CType(Find(form, "ComboBox1"), ComboBox).SelectedIndex = 11
        Dim lines = Generate()
        ' Rows every 4 from 5; each row 2 further right, pulled back 4 when that leaves the left edge bare.
        Dim shingles = lines.Where(Function(l) l.StartsWith("translate([") AndAlso l.EndsWith(", 0  ])")).Select(Function(l) l.Substring(11, l.Length - 18)).ToList()
        ' Along a row x steps by 4.5 and stops after passing 20. The second row starts at 0+2 = 2,
        ' which leaves a bare strip, so it moves to −2. The third row starts at −2+2 = 0.
        Assert.Equal({"0.0,5", "4.5,5", "9.0,5", "13.5,5", "18.0,5", "22.5,5", "-2.0,9", "2.5,9", "7.0,9", "11.5,9", "16.0,9", "20.5,9",
                      "0.0,13", "4.5,13", "9.0,13", "13.5,13", "18.0,13", "22.5,13"}, shingles)
        ' One shape point line per shingle, matching the 18 translates above.
        Assert.Equal(18, lines.Where(Function(l) l = "[ 3.9318, -3.5176], ").Count())
        Assert.Contains("[ 2, -5], ", lines)
        Assert.Contains("translate([-8, 0, 0.00])", lines)
        Assert.Contains("translate([20, 0, 0.00])", lines)
        Assert.Equal(2, lines.Where(Function(l) l = "{cube([8,14, 5]);}").Count())
        Assert.Contains("rotate([-26.57,0,0])", lines)
        Assert.Contains("cube([20.01, 5, 5]);", lines)
        ' A row step of zero would never pass the panel, so nothing is written.
        Fill("TextBox10", "0")
        Dim file = TempFile(".SCAD")
        ' Press collects the message box text; the SCAD file is never created.
        Assert.Equal({"Vertical Offset Must Be Greater Than Zero"}, Press(form, "Button1", file))
        Assert.False(IO.File.Exists(file))
    End Sub

    <Fact>
    Public Sub GenerateDiamond()
        CType(Find(form, "RadioButton6"), RadioButton).PerformClick()
        Fill("TextBox5", "10", "TextBox6", "5", "TextBox1", "6", "TextBox2", "9")
        Dim lines = Generate()
        ' 10 / 6 holds one whole shingle, so the row overhangs 2 on the left: no bare strip at x = 0.
        Assert.Equal("translate([-2.00,9.00, 0  ])", lines.First(Function(l) l.StartsWith("translate([")))
        ' Takes the lines between the polygon header and its closing "]);", which are the
        ' diamond's outline points.
        Dim points = lines.SkipWhile(Function(l) l <> "      polygon(points =[").Skip(1).TakeWhile(Function(l) l <> "]);").ToList()
        Assert.Equal({"[0, 0], ", "[ 6, 0], ", "[ 6, -6], ", "[ 3, -9], ", "[ 0, -6], ", "[ 0, 0] "}, points)
    End Sub

    <Fact>
    Public Sub RoofPitch()
        Dim pitch = CType(Find(form, "ComboBox1"), ComboBox)
        ' Index 10 is a sloped pitch of 18.43°, and index 15 is No Roof, which writes an angle of
        ' 0.
        pitch.SelectedIndex = 10
        Dim lines = Generate()
        Assert.Contains("//Roof Type = Sloped", lines)
        Assert.Contains("rooftype = ""Sloped"";", lines)
        Assert.Contains("roofangle = 18.43;", lines)
        pitch.SelectedIndex = 15
        lines = Generate()
        Assert.Contains("//Roof Type = No Roof", lines)
        Assert.Contains("roofangle = 0;", lines)
    End Sub

    <Fact>
    Public Sub FieldThatIsNotANumber()
        ' TextBox10 is blank while it is hidden under the default style, yet it is still checked.
        Fill("TextBox5", "abc", "TextBox10", "")
        Dim file = TempFile(".SCAD")
        Dim messages = Press(form, "Button1", file)
        ' Every field is checked, the hidden Vertical Offset too, and nothing is written.
        Assert.Equal({"House Width Is Not numeric", "Vertical Offset Is Not numeric"}, messages)
        Assert.False(IO.File.Exists(file))
        ' Notes stays empty when validation fails.
        Assert.Equal("", Find(form, "Notes").Text)
    End Sub

    <Fact>
    Public Sub SaveParameters()
        CType(Find(form, "RadioButton6"), RadioButton).PerformClick()
        Fill("TextBox5", "64", "TextBox12", "")
        CType(Find(form, "CheckBox3"), CheckBox).Checked = False
        CType(Find(form, "ComboBox1"), ComboBox).SelectedIndex = 3
        Dim file = TempFile(".CFG")
        Assert.Empty(Press(form, "Button3", file))
        Dim lines = IO.File.ReadAllLines(file)
        ' All 14 text boxes are saved, and an empty one is written as NULL.
        Assert.Equal(14, lines.Where(Function(l) l.StartsWith("TextBox")).Count())
        Assert.Contains("TextBox5|64", lines)
        Assert.Contains("TextBox12|NULL", lines)
        Assert.Contains("CheckBox3|Unchecked", lines)
        Assert.Contains("CheckBox1|Checked", lines)
        Assert.Contains("RadioButton6|TRUE", lines)
        ' Radio buttons that are not checked are not saved as TRUE.
        Assert.DoesNotContain("RadioButton2|TRUE", lines)
        Assert.Contains("ComboBox1|Peaked - 18.43° - 4:12", lines)
        Assert.DoesNotContain(lines, Function(l) l.StartsWith("Notes"))
        Assert.Equal("Parameters Saved To " & file, Find(form, "Notes").Text)
        ' Tile is disabled, but a loaded CFG can choose it, and it is saved so that it loads back.
        CType(Find(form, "RadioButton11"), RadioButton).Checked = True
        Press(form, "Button3", file)
        Assert.Contains("RadioButton11|TRUE", IO.File.ReadAllLines(file))
    End Sub

    <Fact>
    Public Sub LoadParameters()
        Dim file = TempFile(".CFG")
        ' Mixes good lines, a line with no '|' and a pitch text that is not in the list.
        IO.File.WriteAllLines(file, {"TextBox5|123", "TextBox2|NULL", "CheckBox3|Unchecked", "RadioButton6|TRUE", "not a setting", "ComboBox1|Sloped - 45.00°"})
        Dim messages = Press(form, "Button4", file)
        ' The bad line is reported, with no space between message and line, and loading carries
        ' on: the ComboBox1 line after it is still applied as free text.
        Assert.Equal({"Illegal Configuration Input Linenot a setting"}, messages)
        Assert.Equal("123", Find(form, "TextBox5").Text)
        Assert.Equal("NULL", Find(form, "TextBox2").Text)
        Assert.False(CType(Find(form, "CheckBox3"), CheckBox).Checked)
        Assert.True(CType(Find(form, "RadioButton6"), RadioButton).Checked)
        ' Loading a radio choice also switches which fields are shown, as clicking it would.
        Assert.True(Find(form, "TextBox12").Visible)
        Assert.False(Find(form, "TextBox4").Visible)
        Assert.Equal("Sloped - 45.00°", Find(form, "ComboBox1").Text)
    End Sub

    <Fact>
    Public Sub RestoreParameters()
        CType(Find(form, "RadioButton5"), RadioButton).PerformClick()
        Fill("TextBox5", "1", "TextBox3", "2", "TextBox12", "3")
        CType(Find(form, "CheckBox3"), CheckBox).Checked = False
        CType(Find(form, "ComboBox1"), ComboBox).SelectedIndex = 15
        ' Restore opens no file dialog, so no path is passed. Values come back formatted with two
        ' decimals, and the pitch returns as text that is not a list entry.
        Press(form, "Button5")
        Assert.Equal("80.00", Find(form, "TextBox5").Text)
        Assert.Equal("0.40", Find(form, "TextBox3").Text)
        Assert.Equal("0.25", Find(form, "TextBox12").Text)
        Assert.Equal("30.00°", Find(form, "ComboBox1").Text)
        Assert.True(CType(Find(form, "CheckBox3"), CheckBox).Checked)
        Assert.True(CType(Find(form, "RadioButton2"), RadioButton).Checked)
        Assert.True(Find(form, "TextBox4").Visible)
        Assert.False(Find(form, "TextBox1").Visible)
    End Sub

    <Fact>
    Public Sub UncheckedBevelLeavesTheTopEdgeSquare()
        CType(Find(form, "CheckBox3"), CheckBox).Checked = False
        ' With the bevel off, the default style writes no polygon at all.
        Assert.DoesNotContain(Generate(), Function(l) l.Contains("polygon"))
        CType(Find(form, "RadioButton5"), RadioButton).PerformClick()
        Dim lines = Generate()
        Assert.DoesNotContain("//start of top bevel", lines)
        ' The output then ends at the close of the difference block.
        Assert.Equal("}  //end of difference", lines.Last())
    End Sub

    Private Sub Fill(ParamArray namesAndValues As String())
        ' Names and values come in pairs, so an odd count would index past the end.
        For index = 0 To namesAndValues.Length - 1 Step 2
            Find(form, namesAndValues(index)).Text = namesAndValues(index + 1)
        Next
    End Sub

    Private Function Generate() As String()
        Dim file = TempFile(".SCAD")
        ' Generating must show no message before the file is read back.
        Assert.Empty(Press(form, "Button1", file))
        Return IO.File.ReadAllLines(file)
    End Function
End Class
