''' <summary>Section (f): a student's pain reports and packing checklists.</summary>
Public Class StudentTests
    Inherits ScreenTests

    ''' <summary>
    ''' Random.Next excludes its upper bound, so the ID falls in 100000 to 9999998. xUnit builds a
    ''' new instance for each test, so each test gets its own ID, and queries filtered on
    ''' ky_student_ID see that test's rows rather than rows from earlier runs.
    ''' </summary>
    Private ReadOnly intStudent As Integer = New Random().Next(100000, 9999999)

    ''' <summary>Each test has a student of its own, set in the preferences (054) as the user does.</summary>
    Public Sub New()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdPreferences))
        Dim frm = Run(Function() Forms.frmIMSH054)
        TypeInto(frm.txtStudentID, CStr(intStudent))
        TypeInto(frm.txtStudentName, "Student " & intStudent)
        ' Clicking txtUpdate commits the typed ID and name. ReportsAreListedForTheStudentsDates
        ' then checks that screen 049 shows this ID.
        ClickOn(frm.txtUpdate)
        ' Every test starts from the main menu, which the Open helpers below rely on.
        ResetToMenu()
    End Sub

    ''' <summary>
    ''' Returns the date intDaysAgo before today. A negative argument gives a future date: Day(-1)
    ''' is tomorrow, which the future-date refusals use. In a format string, "/" is replaced by the
    ''' current culture's date separator.
    ''' </summary>
    Private Shared Function Day(intDaysAgo As Integer) As String
        Return Today.AddDays(-intDaysAgo).ToString("MM/dd/yyyy")
    End Function

    ''' <summary>
    ''' Clicks the menu button, so frmIMSH000 must be the screen showing.
    ''' </summary>
    Private Shared Function OpenReports() As Heron.frmIMSH049
        ClickOn(Run(Function() Forms.frmIMSH000.cmdStudentPain))
        Return Run(Function() Forms.frmIMSH049)
    End Function

    ''' <summary>
    ''' Used for both valid and invalid input. The list picks come first, then the three text boxes,
    ''' so each case overwrites every field left over from the previous one.
    ''' </summary>
    Private Shared Sub FillReport(frm As Heron.frmIMSH050, pszLocation As String, pszSeverity As String, pszDate As String, pszTime As String, pszDuration As String)
        Pick(Find(frm, "lstLocations"), pszLocation)
        Pick(Find(frm, "lstSeverities"), pszSeverity)
        TypeInto(frm.txtStartDate, pszDate)
        TypeInto(frm.txtStartTime, pszTime)
        TypeInto(frm.txtDuration, pszDuration)
    End Sub

    ''' <summary>Three reports through 050, back on 049.</summary>
    Private Function ThreeReports() As Heron.frmIMSH049
        Dim frmList = OpenReports()
        ClickOn(frmList.txtAdd)
        Dim frm = Run(Function() Forms.frmIMSH050)
        ' Each row is location, severity, days ago, start time and duration. For example, the
        ' first becomes Knee, Mild, Day(3), "10:00", "5".
        For Each arrReport In {({"Knee", "Mild", "3", "10:00", "5"}), ({"Knee", "Severe", "2", "11:30", "20"}), ({"Wrist", "Moderate", "1", "09:15", "10"})}
            FillReport(frm, arrReport(0), arrReport(1), Day(CInt(arrReport(2))), arrReport(3), arrReport(4))
            ClickOn(frm.txtAdd)
        Next
        ClickOn(frm.txtPrior)
        Return frmList
    End Function

    <Fact>
    Public Sub ReportsAreListedForTheStudentsDates()
        Dim frm = OpenReports()
        Assert.Equal(CStr(intStudent), TextOf(frm.txtStudentID))
        ' Before any report exists for the new student, the message starts with H049-36.
        Assert.StartsWith("H049-36", TextOf(frm.txtMessage))
        ThreeReports()
        ' A list line is date|time|duration|location|severity with trailing pipes trimmed. Lines
        ' run oldest first, which here is also the order they were added.
        Assert.Equal({Day(3) & "|10:00|5|Knee|Mild", Day(2) & "|11:30|20|Knee|Severe", Day(1) & "|09:15|10|Wrist|Moderate"}, Lines(frm.lstEvents).Select(Function(line) line.TrimEnd("|"c)))
        TypeInto(frm.txtStartDate, Day(2))
        TypeInto(frm.txtEndDate, Day(1))
        ' Leaving the end-date box is what applies the date range.
        LeaveBox(frm.txtEndDate)
        ' The range Day(2) to Day(1) keeps the Knee/Severe and Wrist reports, and drops the Day(3)
        ' one.
        Assert.Equal(2, Lines(frm.lstEvents).Count)
        ' The cases are an unreadable start date, an impossible 31 February end date, and a start
        ' after the end. Each expects the message code shown.
        For Each arrCase In {({"someday", Day(0), "H049-18"}), ({Day(1), "02/31/2026", "H049-21"}), ({Day(0), Day(3), "H049-24"})}
            TypeInto(frm.txtStartDate, arrCase(0))
            TypeInto(frm.txtEndDate, arrCase(1))
            LeaveBox(frm.txtEndDate)
            Assert.StartsWith(arrCase(2), TextOf(frm.txtMessage))
        Next
    End Sub

    <Fact>
    Public Sub ReportIsAddedAndRefusesBadInput()
        ClickOn(OpenReports().txtAdd)
        Dim frm = Run(Function() Forms.frmIMSH050)
        FillReport(frm, "Back", "Mild", Day(1), "08:00", "30")
        ClickOn(frm.txtAdd)
        Assert.StartsWith("H050-48", TextOf(frm.txtMessage))
        ' Single also proves the add wrote exactly one row. The picked words are stored as
        ' two-letter codes, so Back and Mild read back as BA and MI.
        Assert.Equal("BA|MI|30", Rows("SELECT cc_pain_location || '|' || cc_pain_level || '|' || int_duration FROM tblStudentPains WHERE ky_student_ID = ?", intStudent).Single())
        ' The bad inputs are a non-numeric duration, 0, 1441, a month of 13 in the MM/dd/yyyy
        ' order, and tomorrow's date. Location and severity stay valid, so each case tests one
        ' field.
        For Each arrCase In {({Day(1), "08:00", "long", "H050-36"}), ({Day(1), "08:00", "0", "H050-30"}), ({Day(1), "08:00", "1441", "H050-33"}),
                             ({"13/01/2026", "08:00", "5", "H050-39"}), ({Day(-1), "08:00", "5", "H050-42"})}
            FillReport(frm, "Back", "Mild", arrCase(0), arrCase(1), arrCase(2))
            ClickOn(frm.txtAdd)
            Assert.StartsWith(arrCase(3), TextOf(frm.txtMessage))
        Next
    End Sub

    ''' <summary>
    ''' Picks the event line of frmList that matches the given text. Callers pass a word from one of
    ''' ThreeReports' lines, then open 051 on it.
    ''' </summary>
    Private Shared Function OpenReport(frmList As Heron.frmIMSH049, pszLocation As String) As Heron.frmIMSH051
        Pick(frmList.lstEvents, pszLocation)
        ClickOn(frmList.txtUpdate)
        Return Run(Function() Forms.frmIMSH051)
    End Function

    <Fact>
    Public Sub ReportIsUpdatedAndAnotherDeletedThenUpdatedAgain()
        Dim frmList = ThreeReports()
        Dim frm = OpenReport(frmList, "Wrist")
        Assert.Equal("Wrist", TextOf(frm.txtLocation))
        Pick(frm.lstLocations, "Shoulder")
        Pick(frm.lstSeverities, "Very severe")
        TypeInto(frm.txtDuration, "45")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H051-66", TextOf(frm.txtMessage))
        ' Only the updated report has duration 45, and its location and severity are now stored as
        ' SH and VS.
        Assert.Equal({"SH|VS|45"}, Rows("SELECT cc_pain_location || '|' || cc_pain_level || '|' || int_duration FROM tblStudentPains WHERE ky_student_ID = ? AND int_duration = 45", intStudent))
        ' The duration cases mirror those on 050: non-numeric, 0 and 1441.
        For Each arrCase In {({"x", "H051-54"}), ({"0", "H051-48"}), ({"1441", "H051-51"})}
            TypeInto(frm.txtDuration, arrCase(0))
            ClickOn(frm.txtUpdate)
            Assert.StartsWith(arrCase(1), TextOf(frm.txtMessage))
        Next
        ' The duration is restored to 45 so that the start time is the only bad field.
        TypeInto(frm.txtDuration, "45")
        TypeInto(frm.txtStartTime, "9 o'clock")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H051-57", TextOf(frm.txtMessage))
        TypeInto(frm.txtStartTime, "09:15")
        ' A valid time with a date two days ahead isolates the future-date refusal.
        TypeInto(frm.txtStartDate, Day(-2))
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H051-60", TextOf(frm.txtMessage))
        ClickOn(frm.txtPrior)
        ' Mild marks the Knee report from three days ago.
        frm = OpenReport(frmList, "Mild")
        ClickOn(frm.txtDelete)
        Assert.StartsWith("H051-42", TextOf(frm.txtMessage))
        ClickOn(frm.txtPrior)
        ' Back on 049, one of the three events is gone.
        Assert.Equal(2, Lines(frmList.lstEvents).Count)
        frm = OpenReport(frmList, "Severe")
        ' After a delete, the next report opened still has Update and Delete enabled, and the
        ' update below must succeed.
        Assert.True(Run(Function() frm.txtUpdate.Enabled AndAlso frm.txtDelete.Enabled))
        TypeInto(frm.txtDuration, "25")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H051-66", TextOf(frm.txtMessage))
    End Sub

    <Fact>
    Public Sub ReportsAreListedByLocation()
        ' txtLocation on 049 opens the by-location screen 052.
        ClickOn(ThreeReports().txtLocation)
        Dim frm = Run(Function() Forms.frmIMSH052)
        Pick(frm.lstLocations, "Knee")
        ' These lines drop the location column and keep date|time|duration|severity. Of the three
        ' reports, only the two Knee reports match.
        Assert.Equal({Day(3) & "|10:00|5|Mild", Day(2) & "|11:30|20|Severe"}, Lines(frm.lstEvents).Select(Function(line) line.TrimEnd("|"c)))
        Pick(frm.lstLocations, "Head")
        ' No Head report exists for this student.
        Assert.StartsWith("H052-30", TextOf(frm.txtMessage))
        TypeInto(frm.txtStartDate, Day(0))
        ' A start date after the end date makes the next pick give H052-21, even for Knee, which
        ' has reports.
        TypeInto(frm.txtEndDate, Day(3))
        Pick(frm.lstLocations, "Knee")
        Assert.StartsWith("H052-21", TextOf(frm.txtMessage))
    End Sub

    <Fact>
    Public Sub ReportsAreListedBySeverity()
        ClickOn(ThreeReports().txtSeverity)
        Dim frm = Run(Function() Forms.frmIMSH053)
        Pick(frm.lstSeverities, "Moderate")
        ' Of the three reports, only Wrist is Moderate. The line holds
        ' date|time|duration|location.
        Assert.Equal({Day(1) & "|09:15|10|Wrist"}, Lines(frm.lstEvents).Select(Function(line) line.TrimEnd("|"c)))
        Pick(frm.lstSeverities, "Very severe")
        Assert.StartsWith("H053-30", TextOf(frm.txtMessage))
        ' A day 32 end date makes the following pick give H053-18.
        TypeInto(frm.txtEndDate, "12/32/2026")
        Pick(frm.lstSeverities, "Mild")
        Assert.StartsWith("H053-18", TextOf(frm.txtMessage))
    End Sub

    Private Shared Function OpenLists() As Heron.frmIMSH059
        ' Resetting first lets OpenLists be called from any screen, as TournamentList does three
        ' times.
        ResetToMenu()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdPackingLists))
        Return Run(Function() Forms.frmIMSH059)
    End Function

    Private Shared Sub FillChecklist(frm As Heron.frmIMSH05A, pszArt As String, pszType As String, pszDescription As String, pszSequence As String)
        Pick(frm.lstMartialArts, pszArt)
        ' English is the language for every checklist these tests create.
        Pick(frm.lstLanguages, "English")
        Pick(frm.lstChecklistTypes, pszType)
        TypeInto(frm.txtDescription, pszDescription)
        TypeInto(frm.txtSequence, pszSequence)
    End Sub

    ''' <summary>A Karate tournament checklist (05A) with a second item (05F); ends on 059.</summary>
    Private Shared Function TournamentList() As Heron.frmIMSH059
        ClickOn(OpenLists().txtAddList)
        Dim frm = Run(Function() Forms.frmIMSH05A)
        FillChecklist(frm, "Karate", "Tournament", "Gi and belt", "10")
        ClickOn(frm.txtAdd)
        Dim frmLists = OpenLists()
        Pick(frmLists.lstLists, "Tournament")
        ClickOn(frmLists.txtUpdateList)
        Dim frmItems = Run(Function() Forms.frmIMSH05F)
        TypeInto(frmItems.txtSequence, "20")
        TypeInto(frmItems.txtDescription, "Mouth guard")
        ClickOn(frmItems.txtAdd)
        Return OpenLists()
    End Function

    <Fact>
    Public Sub ChecklistsAreCreatedAndRefuseBadInput()
        Dim frmLists = OpenLists()
        ' A new student has no lists, so the message starts with H059-009.
        Assert.StartsWith("H059-009", TextOf(frmLists.txtMessage))
        ClickOn(frmLists.txtAddList)
        Dim frm = Run(Function() Forms.frmIMSH05A)
        For Each arrList In {({"Karate", "Tournament"}), ({"Judo", "Grading"})}
            FillChecklist(frm, arrList(0), arrList(1), "First item", "1")
            ClickOn(frm.txtAdd)
            Assert.StartsWith("H05A-060", TextOf(frm.txtMessage))
        Next
        ' The cases are an empty description, a non-numeric sequence, a negative sequence, and a
        ' further item for the existing Judo Grading list. Each expects the code shown.
        For Each arrCase In {({"", "1", "H05A-42"}), ({"Belt", "one", "H05A-48"}), ({"Belt", "-1", "H05A-45"}), ({"Belt", "2", "H05A-054"})}
            FillChecklist(frm, "Judo", "Grading", arrCase(0), arrCase(1))
            ClickOn(frm.txtAdd)
            Assert.StartsWith(arrCase(2), TextOf(frm.txtMessage))
        Next
        ' The list names come back in alphabetical order, not the order they were created.
        Assert.Equal({"Grading", "Tournament"}, Lines(OpenLists().lstLists))
    End Sub

    <Fact>
    Public Sub ChecklistItemsAreAddedCheckedAndDeleted()
        Dim frmLists = TournamentList()
        Pick(frmLists.lstLists, "Tournament")
        ClickOn(frmLists.txtUpdateList)
        Dim frm = Run(Function() Forms.frmIMSH05F)
        ' Items are listed as sequence|description in sequence order.
        Assert.Equal({"10|Gi and belt", "20|Mouth guard"}, Lines(frm.lstItems).Select(Function(line) line.TrimEnd("|"c)))
        ' Each case makes one field bad: an empty description, a non-numeric sequence, or a
        ' negative sequence.
        For Each arrCase In {({"30", "", "H05F-39"}), ({"x", "Towel", "H05F-45"}), ({"-1", "Towel", "H05F-42"})}
            TypeInto(frm.txtSequence, arrCase(0))
            TypeInto(frm.txtDescription, arrCase(1))
            ClickOn(frm.txtAdd)
            Assert.StartsWith(arrCase(2), TextOf(frm.txtMessage))
        Next
        Pick(frm.lstItems, "Gi and belt")
        ClickOn(frm.txtDelete)
        Assert.StartsWith("H05F-57", TextOf(frm.txtMessage))
        ' After deleting Gi and belt, the student's checklist rows hold just Mouth guard.
        Assert.Equal({"Mouth guard"}, Rows("SELECT ch_checklist_desc FROM tblStudentChecklists WHERE ky_student_id = ?", intStudent))
    End Sub

    <Fact>
    Public Sub ChecklistIsExportedAndTheFileImported()
        Dim frmLists = TournamentList()
        Pick(frmLists.lstLists, "Tournament")
        ClickOn(frmLists.txtExportList)
        Dim frm = Run(Function() Forms.frmIMSH05C)
        ' The student ID in the file name keeps each run's export separate under the Exports
        ' folder.
        Dim pszFile = Path.Combine(Heron.modCommon.pszFilePath, "Exports", "Tournament" & intStudent & ".csv")
        TypeInto(frm.txtFilename, pszFile)
        ClickOn(frm.txtExport)
        ' The message reports the count of items written, here 2.
        Assert.StartsWith("H05C-57 2", TextOf(frm.txtMessage))
        ' Substring from the first comma drops the leading column. The rest is compared as
        ' student, art code KA, language EN, description, sequence, type TO and image none.
        Assert.Equal({"," & intStudent & ",KA,EN,Gi and belt,10,TO,none", "," & intStudent & ",KA,EN,Mouth guard,20,TO,none"}, File.ReadAllLines(pszFile).Select(Function(line) line.Substring(line.IndexOf(","c))))
        frmLists = OpenLists()
        Pick(frmLists.lstLists, "Tournament")
        ClickOn(frmLists.txtExportList)
        TypeInto(frm.txtFilename, pszFile)
        ClickOn(frm.txtExport)
        ' A second export to the same path is refused with H05C-39.
        Assert.StartsWith("H05C-39", TextOf(frm.txtMessage))
        ClickOn(frm.txtPrior)
        ClickOn(Run(Function() Forms.frmIMSH059.txtImportList))
        Dim frmImport = Run(Function() Forms.frmIMSH05D)
        TypeInto(frmImport.txtFilename, pszFile & ".missing")
        ClickOn(frmImport.txtImport)
        ' A path with no file behind it gives H05D-09.
        Assert.StartsWith("H05D-09", TextOf(frmImport.txtMessage))
        TypeInto(frmImport.txtFilename, pszFile)
        ClickOn(frmImport.txtImport)
        Assert.Equal("2", TextOf(frmImport.txtImports))
        Assert.Equal("0", TextOf(frmImport.txtErrors))
        ' Importing the two exported items adds new rows, so each description of type TO now
        ' appears twice.
        Assert.Equal({"Gi and belt", "Gi and belt", "Mouth guard", "Mouth guard"}, Rows("SELECT ch_checklist_desc FROM tblStudentChecklists WHERE ky_student_id = ? AND cc_checklist_type = 'TO' ORDER BY ch_checklist_desc", intStudent))
    End Sub

    <Fact>
    Public Sub ChecklistIsPrintedAndAnItemGetsAnImage()
        Dim frmLists = TournamentList()
        Pick(frmLists.lstLists, "Tournament")
        ClickOn(frmLists.txtPrintList)
        Dim frm = Run(Function() Forms.frmIMSH05E)
        ClickOn(frm.txtPrint)
        Assert.StartsWith("H05E-48 2 entries", TextOf(frm.txtMessage))
        ' The RTF file name carries the checklist type, language and art codes.
        Dim pszRtf = File.ReadAllText(Path.Combine(Heron.modCommon.pszFilePath, "Exports", "Student_Checklist_TO_EN_KA.rtf"))
        Assert.Contains("Gi and belt", pszRtf)
        Assert.Contains("Mouth guard", pszRtf)
        Pick(frm.lstItems, "Mouth guard")
        ClickOn(frm.txtUpdate)
        Dim frmImage = Run(Function() Forms.frmIMSH060)
        Assert.Equal("Mouth guard", TextOf(frmImage.txtDescription))
        ' The image screen shows a picture for the item before any file is chosen.
        Assert.NotNull(Run(Function() frmImage.picItem.Image))
        Pick(frmImage.lstFilenames, "White.jpg")
        ClickOn(frmImage.txtUpdate)
        Assert.StartsWith("H060-42", TextOf(frmImage.txtMessage))
        ' Ordered by sequence, Gi and belt keeps none and Mouth guard now has White.jpg.
        Assert.Equal({"none", "White.jpg"}, Rows("SELECT ch_item_image_filename FROM tblStudentChecklists WHERE ky_student_id = ? ORDER BY int_sequence", intStudent))
    End Sub

    <Fact>
    Public Sub ChecklistIsDeletedWithAllItsItems()
        Dim frmLists = TournamentList()
        Pick(frmLists.lstLists, "Tournament")
        ClickOn(frmLists.txtDeleteList)
        Dim frm = Run(Function() Forms.frmIMSH05B)
        Assert.Equal("Karate", TextOf(frm.txtMartialArt))
        ' The delete screen lists both items of the Tournament list before confirming.
        Assert.Equal(2, Lines(frm.lstItems).Count)
        ClickOn(frm.txtDelete)
        Assert.StartsWith("H05C-39 deletions", TextOf(frm.txtMessage))
        ' Deleting the list removes every checklist row for this student.
        Assert.Empty(Rows("SELECT ky_student_checklist_id FROM tblStudentChecklists WHERE ky_student_id = ?", intStudent))
    End Sub
End Class
