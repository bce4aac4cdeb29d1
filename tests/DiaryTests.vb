''' <summary>Section (b): nutrients and groups, the diary, and logged reactions.</summary>
Public Class DiaryTests
    Inherits ScreenTests

    ''' <summary>
    ''' Clicks the nutrients button on the menu and returns that screen for the helpers below.
    ''' </summary>
    Private Shared Function OpenNutrients() As Heron.frmIMSH005
        ClickOn(Run(Function() Forms.frmIMSH000.cmdNutrients))
        Return Run(Function() Forms.frmIMSH005)
    End Function

    ''' <summary>
    ''' Fills in the code and description and clicks add, leaving the result in txtMessage for the
    ''' caller to check.
    ''' </summary>
    Private Shared Sub AddGroup(frm As Heron.frmIMSH005, pszCode As String, pszDescription As String)
        TypeInto(frm.txtGroupCode, pszCode)
        TypeInto(frm.txtGroupDescription, pszDescription)
        ClickOn(frm.txtAddGroup)
    End Sub

    ''' <summary>
    ''' The nutrient goes into whichever group is picked at the time, as the Q3 group code later
    ''' stored for Q4 shows.
    ''' </summary>
    Private Shared Sub AddNutrient(frm As Heron.frmIMSH005, pszCode As String, pszDescription As String, pszIndex As String)
        TypeInto(frm.txtNutrientCode, pszCode)
        TypeInto(frm.txtNutrientDescription, pszDescription)
        TypeInto(frm.txtGlycemicIndex, pszIndex)
        ClickOn(frm.txtAddNutrient)
    End Sub

    <Fact>
    Public Sub GroupIsAddedAndRefusesBlankShortOrTakenCodes()
        Dim frm = OpenNutrients()
        AddGroup(frm, "Q1", "Snacks")
        Assert.StartsWith("H005-057", TextOf(frm.txtMessage))
        Assert.Contains("Snacks", Lines(frm.lstGroups))
        ' Each refusal changes one field from the success case: a blank description draws
        ' H005-036, a one-letter code H005-039, the code FR H005-045, and FRUIT H005-051. FRUIT is
        ' refused although the group is listed as Fruit, so the description check ignores case.
        AddGroup(frm, "Q2", "")
        Assert.StartsWith("H005-036", TextOf(frm.txtMessage))
        AddGroup(frm, "Q", "Nuts")
        Assert.StartsWith("H005-039", TextOf(frm.txtMessage))
        AddGroup(frm, "FR", "Nuts")
        Assert.StartsWith("H005-045", TextOf(frm.txtMessage))
        AddGroup(frm, "Q2", "FRUIT")
        Assert.StartsWith("H005-051", TextOf(frm.txtMessage))
    End Sub

    <Fact>
    Public Sub NutrientsAreAddedToAGroupAndRefuseBadInput()
        Dim frm = OpenNutrients()
        AddGroup(frm, "Q3", "Sweets")
        Pick(frm.lstGroups, "Sweets")
        AddNutrient(frm, "Q4", "Honey", "58")
        AddNutrient(frm, "Q5", "Chocolate", "40")
        ' Items come back in alphabetical order, not in the order they were added.
        Assert.Equal({"Chocolate", "Honey"}, Lines(frm.lstGroupItems))
        Assert.Equal("Q3|58", Rows("SELECT cc_nutrition_group || '|' || int_glycemic_index FROM tblNutrients WHERE cc_nutrition_ingredient = 'Q4'").Single())
        ' The refusals in turn: a blank description, a three-letter code, a negative index, a
        ' non-numeric index, the code AP and the description apple, each with its own message.
        AddNutrient(frm, "Q6", "", "1")
        Assert.StartsWith("H005-060", TextOf(frm.txtMessage))
        AddNutrient(frm, "Q66", "Toffee", "1")
        Assert.StartsWith("H005-063", TextOf(frm.txtMessage))
        AddNutrient(frm, "Q6", "Toffee", "-1")
        Assert.StartsWith("H005-066", TextOf(frm.txtMessage))
        AddNutrient(frm, "Q6", "Toffee", "high")
        Assert.StartsWith("H005-069", TextOf(frm.txtMessage))
        AddNutrient(frm, "AP", "Toffee", "1")
        Assert.StartsWith("H005-075", TextOf(frm.txtMessage))
        AddNutrient(frm, "Q6", "apple", "1")
        Assert.StartsWith("H005-081", TextOf(frm.txtMessage))
    End Sub

    <Fact>
    Public Sub NutrientIsUpdatedAndDeleted()
        Dim frm = OpenNutrients()
        AddGroup(frm, "Q7", "Spreads")
        Pick(frm.lstGroups, "Spreads")
        AddNutrient(frm, "Q8", "Jam", "50")
        AddNutrient(frm, "Q9", "Butter", "0")
        Pick(frm.lstGroupItems, "Jam")
        TypeInto(frm.txtNutrientDescription, "Strawberry jam")
        TypeInto(frm.txtGlycemicIndex, "51")
        ClickOn(frm.txtUpdateNutrient)
        Assert.Contains("Strawberry jam", Lines(frm.lstGroupItems))
        Assert.Equal("51", Rows("SELECT int_glycemic_index FROM tblNutrients WHERE cc_nutrition_ingredient = 'Q8'").Single())
        Pick(frm.lstGroupItems, "Butter")
        ' Q8 is typed into the code box, yet Butter (Q9) is removed from both tables and
        ' Strawberry jam stays, so delete acts on the picked item, not on the typed code.
        TypeInto(frm.txtNutrientCode, "Q8")
        ClickOn(frm.txtDeleteNutrient)
        Assert.Equal({"Strawberry jam"}, Lines(frm.lstGroupItems))
        Assert.Empty(Rows("SELECT ch_common_desc FROM tblCommonCodes WHERE cc_common_type = 'NU' AND cc_common_value = 'Q9'"))
        Assert.Empty(Rows("SELECT ky_nutrient_id FROM tblNutrients WHERE cc_nutrition_ingredient = 'Q9'"))
    End Sub

    <Fact>
    Public Sub GroupIsUpdatedAndOnlyAnEmptyGroupIsDeleted()
        Dim frm = OpenNutrients()
        ' With no group picked, delete is refused with H005-093.
        ClickOn(frm.txtDeleteGroup)
        Assert.StartsWith("H005-093", TextOf(frm.txtMessage))
        AddGroup(frm, "R1", "Drinks")
        Pick(frm.lstGroups, "Drinks")
        TypeInto(frm.txtGroupDescription, "Beverages")
        ClickOn(frm.txtUpdateGroup)
        Assert.StartsWith("H005-144", TextOf(frm.txtMessage))
        ' Fruit still holds nutrients and is refused with H005-099; Beverages has none and is
        ' deleted with H005-105.
        Pick(frm.lstGroups, "Fruit")
        ClickOn(frm.txtDeleteGroup)
        Assert.StartsWith("H005-099", TextOf(frm.txtMessage))
        Pick(frm.lstGroups, "Beverages")
        ClickOn(frm.txtDeleteGroup)
        Assert.StartsWith("H005-105", TextOf(frm.txtMessage))
        Assert.DoesNotContain("Beverages", Lines(frm.lstGroups))
    End Sub

    ''' <summary>
    ''' Opens the quick diary, picks the type, fills the date, time and up to three lines, leaving
    ''' unused boxes blank, and clicks add. arrLines needs at least one item, or arrLines(0) throws.
    ''' </summary>
    Private Shared Function AddDiaryLines(pszType As String, pszDate As String, pszTime As String, ParamArray arrLines As String()) As Heron.frmIMSH046
        ClickOn(Run(Function() Forms.frmIMSH000.cmdQuickDiary))
        Dim frm = Run(Function() Forms.frmIMSH046)
        Pick(frm.lstTypes, pszType)
        TypeInto(frm.txtDiaryDate, pszDate)
        TypeInto(frm.txtDiaryTime, pszTime)
        TypeInto(frm.txt01, arrLines(0))
        TypeInto(frm.txt02, If(arrLines.Length > 1, arrLines(1), ""))
        TypeInto(frm.txt03, If(arrLines.Length > 2, arrLines(2), ""))
        ClickOn(frm.txtAdd)
        Return frm
    End Function

    <Fact>
    Public Sub DiaryLinesAreAddedInSequence()
        Dim frm = AddDiaryLines("Food", "02/03/2025", "08:30", "Oats", "Salad", "Fish")
        Assert.StartsWith("H046-27", TextOf(frm.txtMessage))
        ' The month/day/year date typed is stored as year-month-day with seconds, Food as FO, and
        ' the three lines get sequence numbers 5, 10 and 15.
        Assert.Equal({"Oats|5|FO", "Salad|10|FO", "Fish|15|FO"}, Rows("SELECT ch_diary_text || '|' || int_sequence || '|' || cc_diary_entry_type FROM tblDiaries WHERE dt_diary = '2025-02-03 08:30:00' ORDER BY int_sequence"))
        ' A day past the end of the month is refused with H046-18.
        TypeInto(frm.txtDiaryDate, "02/30/2025")
        ClickOn(frm.txtAdd)
        Assert.StartsWith("H046-18", TextOf(frm.txtMessage))
    End Sub

    <Fact>
    Public Sub SummaryListsTheEntriesOfAType()
        ' The entry is dated two days before Today, and the expected lines below are built from
        ' the same date string.
        AddDiaryLines("Exercise", Today.AddDays(-2).ToString("MM/dd/yyyy"), "07:00", "Run 5 km", "Stretch")
        ResetToMenu()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdSummary))
        Dim frm = Run(Function() Forms.frmIMSH048)
        Pick(frm.lstTypes, "Exercise")
        Dim pszDay = Today.AddDays(-2).ToString("MM/dd/yyyy")
        ' Trailing pipes are trimmed, so empty last columns do not affect the comparison.
        Assert.Equal({pszDay & "|07:00|Run 5 km", pszDay & "|07:00|Stretch"}, Lines(frm.lstEntries).Select(Function(line) line.TrimEnd("|"c)))
        ' The checks run when a type is picked, so each date change is followed by a Pick. Sleep,
        ' with no entries, draws H048-030; an impossible ending date draws H048-015; a non-date
        ' start draws H048-018; and a start after the ending date draws H048-021.
        Pick(frm.lstTypes, "Sleep")
        Assert.StartsWith("H048-030", TextOf(frm.txtMessage))
        TypeInto(frm.txtEndingDate, "13/13/2026")
        Pick(frm.lstTypes, "Exercise")
        Assert.StartsWith("H048-015", TextOf(frm.txtMessage))
        TypeInto(frm.txtEndingDate, Today.ToString("MM/dd/yyyy"))
        TypeInto(frm.txtStartingDate, "someday")
        Pick(frm.lstTypes, "Sleep")
        Assert.StartsWith("H048-018", TextOf(frm.txtMessage))
        TypeInto(frm.txtStartingDate, Today.AddDays(1).ToString("MM/dd/yyyy"))
        Pick(frm.lstTypes, "Exercise")
        Assert.StartsWith("H048-021", TextOf(frm.txtMessage))
    End Sub

    <Fact>
    Public Sub MissingDatesLeaveOutTheDaysWithEntries()
        AddDiaryLines("Mood", "03/15/2024", "12:00", "Calm")
        ResetToMenu()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdMissingDates))
        Dim frm = Run(Function() Forms.frmIMSH047)
        Pick(frm.lstYears, "2024")
        Pick(frm.lstMonths, "March")
        ClickOn(frm.txtProcess)
        Dim lstMissing = Lines(frm.lstMissing)
        ' March has 31 days and only the 15th has an entry, so 30 days are listed as missing.
        Assert.Equal(30, lstMissing.Count)
        Assert.DoesNotContain("03/15/2024", lstMissing)
        Assert.Contains("03/16/2024", lstMissing)
    End Sub

    Private Shared Function LogReaction(pszResponse As String, pszDate As String, pszTime As String, pszDuration As String, pszNotes As String) As Heron.frmIMSH028
        ' The reactions form is reused when it is already visible, so repeated calls stay on one
        ' screen. Only a hidden form is opened from the menu.
        Dim frm = Run(Function() Forms.frmIMSH028)
        If Not Run(Function() frm.Visible) Then ClickOn(Run(Function() Forms.frmIMSH000.cmdLogReactions))
        Pick(frm.lstResponses, pszResponse)
        TypeInto(frm.txtDate, pszDate)
        TypeInto(frm.txtTime, pszTime)
        TypeInto(frm.txtDuration, pszDuration)
        TypeInto(frm.txtNotes, pszNotes)
        ClickOn(frm.txtAdd)
        Return frm
    End Function

    <Fact>
    Public Sub ReactionsAreLoggedAndRefuseBadInput()
        Dim frm = LogReaction("Headache", "01/05/2026", "10:00", "30", "after coffee")
        Assert.StartsWith("H028-36", TextOf(frm.txtMessage))
        ' Headache is stored as HE, with the duration and notes joined so one comparison covers
        ' the row.
        Assert.Equal("HE|30|after coffee", Rows("SELECT cc_response || '|' || int_duration || '|' || ch_notes_text FROM tblEvents WHERE dt_start = '2026-01-05 10:00:00'").Single())
        ' Refusals: hour 25 draws H028-18, a date two days ahead H028-24, a negative duration
        ' H028-27 and a non-numeric one H028-30.
        LogReaction("Headache", "01/05/2026", "25:00", "30", "x")
        Assert.StartsWith("H028-18", TextOf(frm.txtMessage))
        LogReaction("Headache", Today.AddDays(2).ToString("MM/dd/yyyy"), "10:00", "30", "x")
        Assert.StartsWith("H028-24", TextOf(frm.txtMessage))
        LogReaction("Headache", "01/05/2026", "10:00", "-5", "x")
        Assert.StartsWith("H028-27", TextOf(frm.txtMessage))
        LogReaction("Headache", "01/05/2026", "10:00", "long", "x")
        Assert.StartsWith("H028-30", TextOf(frm.txtMessage))
    End Sub

    ''' <summary>Two reactions on a day of their own, then View (032) from 1 to 2 days around it.</summary>
    Private Shared Function ViewEvents(pszDay As String) As Heron.frmIMSH032
        ' Both reactions are logged before View opens. The to-date box is then left so that the
        ' list follows the one-day range.
        LogReaction("Rash", pszDay, "09:00", "20", "itchy")
        LogReaction("Nausea", pszDay, "13:00", "10", "after lunch")
        ClickOn(Run(Function() Forms.frmIMSH028.txtView))
        Dim frm = Run(Function() Forms.frmIMSH032)
        TypeInto(frm.txtFromDate, pszDay)
        TypeInto(frm.txtToDate, pszDay)
        LeaveBox(frm.txtToDate)
        Return frm
    End Function

    <Fact>
    Public Sub EventsAreListedNewestFirstAndFiltered()
        Dim frm = ViewEvents("02/10/2025")
        ' Newest first: the 13:00 event comes before the 09:00 one.
        Assert.Equal({"02/10/2025|13:00|10|Nausea|after lunch", "02/10/2025|09:00|20|Rash|itchy"}, Lines(frm.lstEvents).Select(Function(line) line.TrimEnd("|"c)))
        Pick(frm.lstResponses, "Rash")
        Assert.Equal({"02/10/2025|09:00|20|Rash|itchy"}, Lines(frm.lstEvents).Select(Function(line) line.TrimEnd("|"c)))
        ' Two clicks put the filter box back where it was, and both events are listed again.
        ClickOn(frm.chkFilter)
        ClickOn(frm.chkFilter)
        Assert.Equal(2, Lines(frm.lstEvents).Count)
        ' A from date after the to date draws H032-27, an impossible day H032-21, and a valid
        ' range with no events H032-36.
        TypeInto(frm.txtFromDate, "02/12/2025")
        LeaveBox(frm.txtToDate)
        Assert.StartsWith("H032-27", TextOf(frm.txtMessage))
        TypeInto(frm.txtFromDate, "02/31/2025")
        LeaveBox(frm.txtToDate)
        Assert.StartsWith("H032-21", TextOf(frm.txtMessage))
        TypeInto(frm.txtFromDate, "02/12/2025")
        TypeInto(frm.txtToDate, "02/13/2025")
        LeaveBox(frm.txtToDate)
        Assert.StartsWith("H032-36", TextOf(frm.txtMessage))
        ResetToMenu()
        ' An event at midnight must still fall inside a one-day range on its own day.
        LogReaction("Rash", "02/13/2025", "00:00", "5", "at midnight")
        ClickOn(Run(Function() Forms.frmIMSH028.txtView))
        TypeInto(frm.txtFromDate, "02/13/2025")
        TypeInto(frm.txtToDate, "02/13/2025")
        LeaveBox(frm.txtToDate)
        Assert.Equal({"02/13/2025|00:00|5|Rash|at midnight"}, Lines(frm.lstEvents).Select(Function(line) line.TrimEnd("|"c)))
    End Sub

    <Fact>
    Public Sub SelectedEventShowsItsNotesAndIsDeleted()
        Dim frm = ViewEvents("03/10/2025")
        ' Delete stays disabled until an event is picked.
        Assert.False(Run(Function() frm.txtDelete.Enabled))
        Pick(frm.lstEvents, "Rash")
        Assert.Equal("itchy", TextOf(frm.txtNotes))
        ClickOn(frm.txtDelete)
        ' The fourth pipe-separated field is the response, so only Nausea may remain after the
        ' Rash event is deleted.
        Assert.Equal({"Nausea"}, Lines(frm.lstEvents).Select(Function(line) line.Split("|"c)(3)))
        Assert.Empty(Rows("SELECT ky_event_id FROM tblEvents WHERE dt_start = '2025-03-10 09:00:00'"))
    End Sub

    <Fact>
    Public Sub ExportAppendsTheUsersEvents()
        Dim frm = ViewEvents("04/10/2025")
        Dim pszFile = Path.Combine(Heron.modCommon.pszFilePath, "Exports", "Responses_H032.txt")
        ' A missing export file counts as 0 lines. The export appends four lines plus one for each
        ' event whose ky_user_id is 25, so 10 lines before and 6 events give 20 after.
        Dim intBefore = If(File.Exists(pszFile), File.ReadAllLines(pszFile).Length, 0)
        ClickOn(frm.txtExport)
        Dim intEvents = CInt(Rows("SELECT COUNT(*) FROM tblEvents WHERE ky_user_id = 25").Single())
        Assert.StartsWith("H032-66 " & intEvents & " events", TextOf(frm.txtMessage))
        Dim lstExport = File.ReadAllLines(pszFile)
        Assert.Equal(intBefore + 4 + intEvents, lstExport.Length)
        Assert.Contains("04/10/2025,13:00,Nausea,10,after lunch,", lstExport)
    End Sub

    <Fact>
    Public Sub EventIsUpdatedAndRefusesBadInput()
        Dim frmList = ViewEvents("05/10/2025")
        Pick(frmList.lstEvents, "Rash")
        ClickOn(frmList.txtUpdate)
        ' The update screen opens filled in from the picked Rash event.
        Dim frm = Run(Function() Forms.frmIMSH045)
        Assert.Equal("itchy", TextOf(frm.txtNotes))
        Assert.Equal("Heron  User", TextOf(frm.txtUserName))
        Pick(frm.lstResponses, "Fatigue")
        TypeInto(frm.txtTime, "09:30")
        TypeInto(frm.txtDuration, "45")
        TypeInto(frm.txtNotes, "tired")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H045-42", TextOf(frm.txtMessage))
        ' Changing the time moves the event's dt_start, so the row is looked up at 09:30, with
        ' Fatigue stored as FA.
        Assert.Equal("FA|45|tired", Rows("SELECT cc_response || '|' || int_duration || '|' || ch_notes_text FROM tblEvents WHERE dt_start = '2025-05-10 09:30:00'").Single())
        ' Each case sets only the date and duration, and the other fields keep their last values.
        ' The cases are an impossible day, a date three days ahead, a negative duration and a
        ' non-numeric one, each with its expected message prefix.
        For Each arrCase In {({"05/40/2025", "1", "H045-24"}), ({Today.AddDays(3).ToString("MM/dd/yyyy"), "1", "H045-30"}), ({"05/10/2025", "-1", "H045-33"}), ({"05/10/2025", "soon", "H045-36"})}
            TypeInto(frm.txtDate, arrCase(0))
            TypeInto(frm.txtDuration, arrCase(1))
            ClickOn(frm.txtUpdate)
            Assert.StartsWith(arrCase(2), TextOf(frm.txtMessage))
        Next
    End Sub
End Class
