''' <summary>Section (c): colours, language, users, the information screens, countries, preferences and common codes.</summary>
Public Class SettingsTests
    Inherits ScreenTests

    ''' <summary>
    ''' Changes one colour class on 007 and returns to the menu, so calls can follow one another and
    ''' later clicks start from frmIMSH000.
    ''' </summary>
    Private Shared Sub SetColour(pszClass As String, pszColour As String)
        ClickOn(Run(Function() Forms.frmIMSH000.cmdColors))
        Dim frm = Run(Function() Forms.frmIMSH007)
        Pick(frm.lstControls, pszClass)
        Pick(frm.lstColors, pszColour)
        ClickOn(frm.txtUpdate)
        ResetToMenu()
    End Sub

    <Fact>
    Public Sub ColourClassChangeShowsOnEveryScreen()
        ' The colour is kept in tblUserPreferences, so Finally restores Labels to Gray even when
        ' an assertion fails, keeping it out of later tests.
        Try
            SetColour("Labels", "Gold")
            ' Gold is stored as its RGB parts 255, 215, 0, the same values as .NET's Color.Gold.
            Assert.Equal("255|215|0", Rows("SELECT int_label_red || '|' || int_label_green || '|' || int_label_blue FROM tblUserPreferences WHERE ky_user_id = 25").Single())
            ClickOn(Run(Function() Forms.frmIMSH000.cmdGenetics))
            ' A screen opened after the change, 033, must paint its labels in the new colour.
            Assert.Equal(Color.FromArgb(255, 215, 0), Run(Function() Forms.frmIMSH033.lblCategories.BackColor))
        Finally
            ResetToMenu()
            SetColour("Labels", "Gray")
        End Try
    End Sub

    <Fact>
    Public Sub InternetColourIsPreviewed()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdColors))
        ClickOn(Run(Function() Forms.frmIMSH007.txtColors))
        Dim frm = Run(Function() Forms.frmIMSH017)
        Pick(frm.lstColors, "Teal")
        ' Picking Teal on 017 fills the sample with 0, 128, 128.
        Assert.Equal(Color.FromArgb(0, 128, 128), Run(Function() frm.picSample.BackColor))
        ClickOn(frm.txtPrior)
        ' Prior on 017 must leave 007 as the only visible screen.
        Assert.Equal({"frmIMSH007"}, VisibleScreens())
    End Sub

    ''' <summary>
    ''' Same pattern as SetColour: 009, pick, update, back to the menu.
    ''' </summary>
    Private Shared Sub SetLanguage(pszName As String)
        ClickOn(Run(Function() Forms.frmIMSH000.cmdLanguage))
        Dim frm = Run(Function() Forms.frmIMSH009)
        Pick(frm.lstLanguages, pszName)
        ClickOn(frm.txtUpdate)
        ResetToMenu()
    End Sub

    <Fact>
    Public Sub LanguageSwitchesListsAndHelpAndBack()
        Try
            SetLanguage("Spanish")
            ' Spanish is stored as ES.
            Assert.Equal("ES", Rows("SELECT cc_language FROM tblUserPreferences WHERE ky_user_id = 25").Single())
            ClickOn(Run(Function() Forms.frmIMSH000.cmdShopping))
            Assert.Contains("Por fecha", Lines(Run(Function() Forms.frmIMSH001.lstSorts)))
            ' A right-click on 001 opens help screen 025, whose text must also be in Spanish. 025
            ' is closed directly rather than through a button.
            RightClick(Run(Function() Forms.frmIMSH001))
            Assert.StartsWith("Sus listas de compras.", TextOf(Run(Function() Forms.frmIMSH025.txtHelp)))
            Run(Sub() Forms.frmIMSH025.Close())
        Finally
            ResetToMenu()
            ' The restore picks English by its Spanish name, because the language list is shown in
            ' the language then in effect.
            SetLanguage("Inglés")
        End Try
        ClickOn(Run(Function() Forms.frmIMSH000.cmdShopping))
        ' Once English is restored, the sort choices must be back in English.
        Assert.Contains("By date", Lines(Run(Function() Forms.frmIMSH001.lstSorts)))
    End Sub

    Private Shared Sub FillUser(frm As Heron.frmIMSH010, pszFirst As String, pszMiddle As String, pszLast As String, pszLogon As String)
        TypeInto(frm.txtFirstName, pszFirst)
        TypeInto(frm.txtMiddleName, pszMiddle)
        TypeInto(frm.txtLastName, pszLast)
        TypeInto(frm.txtLogon, pszLogon)
    End Sub

    <Fact>
    Public Sub UsersAreAddedAndRefuseBlankOrTakenNames()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdUsers))
        Dim frm = Run(Function() Forms.frmIMSH010)
        ' Lines read first|middle|last|logon|… and a default user is expected. Add starts
        ' disabled.
        Assert.Contains("Heron||User|heron|", Lines(frm.lstUsers))
        Assert.False(Run(Function() frm.txtAdd.Enabled))
        ' Role and names are entered anew on each pass, and after each successful add Add must be
        ' disabled again. Both users are stored with role TE for Teacher.
        For Each arrUser In {({"Ana", "B", "Cruz", "acruz"}), ({"Luis", "M", "Diaz", "ldiaz"})}
            Pick(frm.lstRoles, "Teacher")
            FillUser(frm, arrUser(0), arrUser(1), arrUser(2), arrUser(3))
            ClickOn(frm.txtAdd)
            Assert.StartsWith("H010-48", TextOf(frm.txtMessage))
            Assert.False(Run(Function() frm.txtAdd.Enabled))
        Next
        Assert.Contains("Luis|M|Diaz|ldiaz|", Lines(frm.lstUsers))
        Assert.Equal({"TE", "TE"}, Rows("SELECT cc_user_role FROM tblUsers WHERE ch_user_logon IN ('acruz', 'ldiaz')"))
        ' The role is picked once for all failing rows, since a refused add leaves the form
        ' filled.
        Pick(frm.lstRoles, "Teacher")
        ' Rows break one field each: blank first, middle, last name or logon. They also include
        ' names matching Ana B Cruz in lower case (H010-36), and logon ACRUZ against the stored
        ' acruz (H010-42), so both checks ignore case.
        For Each arrCase In {({"", "B", "C", "x1", "H010-21"}), ({"A", "", "C", "x1", "H010-24"}), ({"A", "B", "", "x1", "H010-27"}),
                             ({"A", "B", "C", "", "H010-30"}), ({"ana", "b", "cruz", "x1", "H010-36"}), ({"Eva", "B", "Cruz", "ACRUZ", "H010-42"})}
            FillUser(frm, arrCase(0), arrCase(1), arrCase(2), arrCase(3))
            ClickOn(frm.txtAdd)
            Assert.StartsWith(arrCase(4), TextOf(frm.txtMessage))
        Next
        ' Leaving to the menu and coming back must reset 010, with Add disabled and the message
        ' cleared.
        ClickOn(frm.txtMenu)
        ClickOn(Run(Function() Forms.frmIMSH000.cmdUsers))
        Assert.False(Run(Function() frm.txtAdd.Enabled))
        Assert.Equal("", TextOf(frm.txtMessage))
    End Sub

    <Fact>
    Public Sub UserIsUpdatedAndAnotherDisabled()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdUsers))
        Dim frm = Run(Function() Forms.frmIMSH010)
        ' Update and Disable with no user picked give H010-71 and H010-51.
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H010-71", TextOf(frm.txtMessage))
        ClickOn(frm.txtDisable)
        Assert.StartsWith("H010-51", TextOf(frm.txtMessage))
        Pick(frm.lstRoles, "Parent")
        FillUser(frm, "Rosa", "T", "Vega", "rvega")
        ClickOn(frm.txtAdd)
        Pick(frm.lstRoles, "Parent")
        FillUser(frm, "Tom", "K", "Lee", "tlee")
        ClickOn(frm.txtAdd)
        Pick(frm.lstUsers, "rvega")
        ' The picked user gets a new last name and logon, reported by H010-95 and shown in the
        ' list.
        FillUser(frm, "Rosa", "T", "Vega Ruiz", "rvegaruiz")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H010-95", TextOf(frm.txtMessage))
        Assert.Contains("Rosa|T|Vega Ruiz|rvegaruiz|", Lines(frm.lstUsers))
        Pick(frm.lstUsers, "rvegaruiz")
        ' Taking another user's logon must be refused with H010-93.
        TypeInto(frm.txtLogon, "tlee")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H010-93", TextOf(frm.txtMessage))
        Pick(frm.lstUsers, "tlee")
        ' A disabled user drops out of the list with H010-57.
        ClickOn(frm.txtDisable)
        Assert.StartsWith("H010-57", TextOf(frm.txtMessage))
        Assert.DoesNotContain(Lines(frm.lstUsers), Function(line) line.Contains("tlee"))
    End Sub

    <Fact>
    Public Sub AboutShowsTheHeronsAndReturns()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdAbout))
        Dim frm = Run(Function() Forms.frmIMSH011)
        ' Only requires the text box to be filled, whatever its contents.
        Assert.NotEqual("", TextOf(frm.txtGreyHeron))
        ClickOn(frm.txtMenu)
        Assert.Equal({"frmIMSH000"}, VisibleScreens())
    End Sub

    <Fact>
    Public Sub ContactShowsCopyrightFolderAndItsLinks()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdContact))
        Dim frm = Run(Function() Forms.frmIMSH012)
        Assert.Equal("Copyright © Northbay Trading", TextOf(frm.txtCopyright))
        ' The folder shown must equal the path held in modCommon.
        Assert.Equal(Heron.modCommon.pszFilePath, TextOf(frm.txtFilepath))
        ClickOn(frm.txtChat)
        Assert.StartsWith("H012-06", TextOf(frm.txtMessage))
        ClickOn(frm.txtFuture)
        ' The Future link opens 057 alone, and all six of its text boxes must be filled.
        Assert.Equal({"frmIMSH057"}, VisibleScreens())
        Assert.True(Run(Function() {Forms.frmIMSH057.txt01, Forms.frmIMSH057.txt02, Forms.frmIMSH057.txt03, Forms.frmIMSH057.txt04, Forms.frmIMSH057.txt05, Forms.frmIMSH057.txt06}.All(Function(box) box.Text <> "")))
        ClickOn(Run(Function() Forms.frmIMSH057.txtPrior))
        ' Prior on 057 returns to 012. From there, Mark opens 055, whose Contact link leads back
        ' to 012.
        ClickOn(frm.txtMark)
        Assert.Equal({"frmIMSH055"}, VisibleScreens())
        ClickOn(Run(Function() Forms.frmIMSH055.txtContact))
        Assert.Equal({"frmIMSH012"}, VisibleScreens())
    End Sub

    <Fact>
    Public Sub FutureMenuPictureReturnsToTheMenu()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdContact))
        ClickOn(Run(Function() Forms.frmIMSH012.txtFuture))
        ' The picture on 057 goes straight to the main menu, not back to 012.
        ClickOn(Run(Function() Forms.frmIMSH057.picMenu))
        Assert.Equal({"frmIMSH000"}, VisibleScreens())
    End Sub

    <Fact>
    Public Sub HomeRegionIsSetAndNeedsASubCountry()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdCountries))
        Dim frm = Run(Function() Forms.frmIMSH018)
        Try
            Pick(frm.lstContinents, "Europe")
            ' Saving without a sub-country must be refused with H018-45.
            Pick(frm.lstCountries, "Spain")
            ClickOn(frm.txtUpdate)
            Assert.StartsWith("H018-45", TextOf(frm.txtMessage))
            Pick(frm.lstSubCountries, "Madrid")
            ClickOn(frm.txtUpdate)
            Assert.StartsWith("H018-51", TextOf(frm.txtMessage))
            ' The continent and country are stored as codes (EU, ES) and the sub-country by name.
            ' The module-level default is updated at once as well.
            Assert.Equal("EU|ES|Madrid", Rows("SELECT cc_continent || '|' || cc_country || '|' || ch_subcountry FROM tblUserPreferences WHERE ky_user_id = 25").Single())
            Assert.Equal("Madrid", Heron.modCommon.pszDefaultSubCountry)
        Finally
            ' Finally restores the original region on the same form, so later tests see their
            ' expected region again.
            Pick(frm.lstContinents, "North America")
            Pick(frm.lstCountries, "United States")
            Pick(frm.lstSubCountries, "California")
            ClickOn(frm.txtUpdate)
        End Try
    End Sub

    <Fact>
    Public Sub LoadCopiesTheCountryCodesIntoCountries()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdCountries))
        Dim frm = Run(Function() Forms.frmIMSH018)
        ' Counts tblCountries rows for one code with continent EU and description Spain. The
        ' comparison only needs Load to add exactly one such row for ES.
        Dim CountOf = Function(pszCode As String) CInt(Rows("SELECT COUNT(*) FROM tblCountries WHERE cc_country_code = ? AND cc_continent = 'EU' AND ch_country_desc = 'Spain'", pszCode).Single())
        Dim intBefore = CountOf("ES")
        ClickOn(frm.txtLoad)
        Assert.StartsWith("H018-94", TextOf(frm.txtMessage))
        Assert.Equal(intBefore + 1, CountOf("ES"))
    End Sub

    <Fact>
    Public Sub PreferencesAreUpdatedWithAVoiceAndChecked()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdPreferences))
        Dim frm = Run(Function() Forms.frmIMSH054)
        Dim lstVoices = Lines(frm.lstVoices)
        ' The list must have one line fewer than the non-empty lines that the external speech
        ' program prints for --voices, so one of those printed lines is not a voice.
        Assert.Equal(Process.Start(New ProcessStartInfo("espeak-ng", "--voices") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length - 1, lstVoices.Count)
        ' After a partial pick of "(es)", the stored voice is compared with whatever line that
        ' pick selected, read back from the list.
        Pick(frm.lstVoices, "(es)")
        TypeInto(frm.txtSpeechRate, "2")
        TypeInto(frm.txtStudentID, "4321")
        TypeInto(frm.txtStudentName, "Ana Cruz")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H054-48", TextOf(frm.txtMessage))
        Assert.Equal("10|2|100|" & TextOf(frm.lstVoices) & "|4321|Ana Cruz", Rows("SELECT int_response_days || '|' || int_speech_rate || '|' || int_speech_volume || '|' || ch_speech_voice || '|' || ky_student_id || '|' || ch_student_name FROM tblUserPreferences WHERE ky_user_id = 25").Single())
        ' Besides the stored row, the student ID held in modCommon is updated in memory.
        Assert.Equal(4321, Heron.modCommon.pintStudentID)
        ' Rows hold days, rate, volume, student ID, name and expected prefix. Each row breaks one
        ' field: days non-numeric, 0 or 1000; rate "fast"; volume "loud"; rate -11 or 11; volume
        ' -1 or 101; ID 0 or "one"; blank name. So 10 days, rate 1 to 2 and volume 100 pass.
        For Each arrCase In {({"days", "1", "100", "1", "N", "H054-15"}), ({"0", "1", "100", "1", "N", "H054-09"}), ({"1000", "1", "100", "1", "N", "H054-12"}),
                             ({"10", "fast", "100", "1", "N", "H054-18"}), ({"10", "1", "loud", "1", "N", "H054-21"}), ({"10", "-11", "100", "1", "N", "H054-24"}),
                             ({"10", "11", "100", "1", "N", "H054-27"}), ({"10", "1", "-1", "1", "N", "H054-30"}), ({"10", "1", "101", "1", "N", "H054-33"}),
                             ({"10", "1", "100", "0", "N", "H054-36"}), ({"10", "1", "100", "one", "N", "H054-39"}), ({"10", "1", "100", "1", "", "H054-42"})}
            TypeInto(frm.txtResponseDays, arrCase(0))
            TypeInto(frm.txtSpeechRate, arrCase(1))
            TypeInto(frm.txtSpeechVolume, arrCase(2))
            TypeInto(frm.txtStudentID, arrCase(3))
            TypeInto(frm.txtStudentName, arrCase(4))
            ClickOn(frm.txtUpdate)
            Assert.StartsWith(arrCase(5), TextOf(frm.txtMessage))
        Next
    End Sub

    Private Shared Sub FillCode(frm As Heron.frmIMSH029, pszType As String, pszValue As String, pszDescription As String)
        ' Each box is paired with its value and then left, as a user tabbing through would, before
        ' the next box is filled.
        For Each pairBox In {Tuple.Create(frm.txtType, pszType), Tuple.Create(frm.txtValue, pszValue), Tuple.Create(frm.txtDescription, pszDescription)}
            TypeInto(pairBox.Item1, pairBox.Item2)
            LeaveBox(pairBox.Item1)
        Next
    End Sub

    <Fact>
    Public Sub CodesAreAddedAndRefuseBlankShortOrTaken()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdCommonCodes))
        Dim frm = Run(Function() Forms.frmIMSH029)
        Assert.Contains("Martial arts", Lines(frm.lstTypes))
        ' The first add, with value AA, has the description "Test types", which is then picked in
        ' lstTypes. AA is not among the codes listed under it.
        FillCode(frm, "XT", "AA", "Test types")
        ClickOn(frm.txtAdd)
        Assert.StartsWith("H029-48", TextOf(frm.txtMessage))
        For Each pszValue In {"X1", "X2"}
            FillCode(frm, "XT", pszValue, "Test " & pszValue)
            ClickOn(frm.txtAdd)
            Assert.StartsWith("H029-48", TextOf(frm.txtMessage))
        Next
        Pick(frm.lstTypes, "Test types")
        ' TrimEnd drops trailing empty fields, so lines compare as value|description.
        Assert.Equal({"X1|Test X1", "X2|Test X2"}, Lines(frm.lstCodes).Select(Function(line) line.TrimEnd("|"c)))
        ' Rows: blank description, one-character type, one-character value, existing value X1, and
        ' the description "test x1", which matches an existing one except for case.
        For Each arrCase In {({"XT", "X3", "", "H029-30"}), ({"X", "X3", "Test X3", "H029-31"}), ({"XT", "X", "Test X3", "H029-32"}),
                             ({"XT", "X1", "Test X3", "H029-36"}), ({"XT", "X3", "test x1", "H029-42"})}
            FillCode(frm, arrCase(0), arrCase(1), arrCase(2))
            ClickOn(frm.txtAdd)
            Assert.StartsWith(arrCase(3), TextOf(frm.txtMessage))
        Next
    End Sub

    <Fact>
    Public Sub CodeDescriptionIsUpdatedAndChecked()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdCommonCodes))
        Dim frm = Run(Function() Forms.frmIMSH029)
        Pick(frm.lstTypes, "Martial arts")
        Pick(frm.lstCodes, "Judo")
        ' Picking Judo fills the value box with its code JU.
        Assert.Equal("JU", TextOf(frm.txtValue))
        FillCode(frm, "MA", "JU", "Judo (Kodokan)")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H029-69", TextOf(frm.txtMessage))
        ' The update is stored under language EN for type MA and value JU.
        Assert.Equal("Judo (Kodokan)", Rows("SELECT ch_common_desc FROM tblCommonCodes WHERE cc_language = 'EN' AND cc_common_type = 'MA' AND cc_common_value = 'JU'").Single())
        ' Rows: blank description, a value not in the type (ZZ), and description KARATE. Each must
        ' be refused.
        For Each arrCase In {({"MA", "JU", "", "H029-51"}), ({"MA", "ZZ", "Zen", "H029-57"}), ({"MA", "JU", "KARATE", "H029-63"})}
            FillCode(frm, arrCase(0), arrCase(1), arrCase(2))
            ClickOn(frm.txtUpdate)
            Assert.StartsWith(arrCase(3), TextOf(frm.txtMessage))
        Next
    End Sub
End Class
