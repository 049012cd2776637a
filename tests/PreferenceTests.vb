Imports System.Xml.Serialization

Public Class PreferenceTests
    ''' <summary>
    ''' Sets every style control straight to values unlike the defaults, so each colour can be found
    ''' in the pixels.
    ''' </summary>
    Private Shared Sub ChooseStyle(ByVal f As torterix.Form1)
        f.FontDialog1.Font = New Font("DejaVu Serif", 36, FontStyle.Bold)
        f.BaseColorButton.BackColor = Color.Red
        f.BorderColorButton.BackColor = Color.Blue
        f.ShadeColorButton.BackColor = Color.Lime
        f.BorderWidthUpDown.Value = 4
        f.ShadeCheckBox.Checked = True
    End Sub

    <Fact>
    Public Sub ChosenStyleShowsAndShadeIsDrawnOnlyWhenOn()
        Dim f = Start()
        Try
            f.CaptionTextBox.Text = "Hello"
            Pump()
            Dim plain = Shown().Height
            ChooseStyle(f)
            Pump()
            AssertShows(f, "Hello")
            ' The chosen font, border width and shade offset are expected to make the window
            ' taller.
            Assert.True(Shown().Height > plain)
            AssertColors(Shown().BackgroundImage, Color.White, Color.Red, Color.Blue, Color.Lime)
            f.ShadeCheckBox.Checked = False
            Pump()
            ' With shade off, no lime pixel is drawn.
            AssertColors(Shown().BackgroundImage, Color.White, Color.Red, Color.Blue)
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub SaveButtonWritesPreferencesAndStartReadsThemBack()
        Dim f = Start()
        Try
            ChooseStyle(f)
            f.defaultIMMessage = "視聴者${1}人"
            f.SoundCheckBox.Checked = True
            f.SaveButton.PerformClick()
            Dim saved = IO.File.ReadAllBytes(SaveFile)
            Dim data As torterix.SaveDataClass = New XmlSerializer(GetType(torterix.SaveDataClass)).Deserialize(New IO.MemoryStream(saved))
            ' UFontStyle holds the FontStyle as a number, and Bold is 1.
            Assert.Equal(New Object() {"DejaVu Serif", 36.0F, 1, 4}, New Object() {data.UFontFamily, data.UFontSize, data.UFontStyle, data.UBaseFontBorderWidth})
            Assert.Equal({Color.Red.ToArgb(), Color.Blue.ToArgb(), Color.Lime.ToArgb()}, {data.UBaseFontColor, data.UBaseFontBorder, data.UBaseFontShade})
            ' Keeping the file lets the next Start's load read it back, and a byte-for-byte match
            ' on saving again shows every field came back.
            Finish(keepSaveFile:=True)
            f = Start()
            f.SaveButton.PerformClick()
            Assert.Equal(saved, IO.File.ReadAllBytes(SaveFile))
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingSavesOnlyWithAutoSaveOn()
        Try
            ' AutoSave starts unchecked, so closing writes no file.
            Start().Close()
            Assert.False(IO.File.Exists(SaveFile))
            ' Finish drops the closed form, so Start builds a new one.
            Finish()
            Dim f = Start()
            f.AutoSaveCheckBox.Checked = True
            f.Close()
            Assert.True(IO.File.Exists(SaveFile))
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub UnreadableSaveFileLeavesTheDefaults()
        ' Deserialize fails on this text, and Form1_Load catches the failure.
        IO.File.WriteAllText(SaveFile, "not xml")
        Dim f = Start()
        Try
            Assert.Equal(Color.Yellow, f.BaseColorButton.BackColor)
            ' A caption window still shows after the failed load.
            Shown()
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub EachNewCaptionPlaysTheSoundOnlyWhenSoundIsOn()
        ' The WAV becomes a pipe: cp's copy into it ends only when the player opens it.
        Dim wav = IO.Path.Combine(Application.StartupPath, "silent.wav")
        IO.File.Move(wav, wav & ".bak")
        ' Opening a pipe for writing waits for a reader, so cp keeps running until the WAV is
        ' opened for reading.
        Process.Start("mkfifo", wav).WaitForExit()
        Dim writer = Process.Start("cp", wav & ".bak " & wav)
        Dim f = Start()
        Try
            f.CaptionTextBox.Text = "Hello"
            Pump()
            ' With sound off, the tick never opens the WAV.
            Assert.False(writer.HasExited)
            f.SoundCheckBox.Checked = True
            f.CaptionTextBox.Text = "Hello!"
            Pump()
            ' Now the tick plays the sound from the pipe, and cp can end.
            Assert.True(writer.WaitForExit(3000))
        Finally
            Finish()
            ' Ends a cp still blocked on the pipe, then puts the real WAV back.
            If Not writer.HasExited Then writer.Kill()
            IO.File.Delete(wav)
            IO.File.Move(wav & ".bak", wav)
        End Try
    End Sub
End Class
