''' <summary>Section (e): syndromes, their genes, the gene surveys, and the user's genes and mutations.</summary>
Public Class GeneticsTests
    Inherits ScreenTests

    ''' <summary>
    ''' Six hex characters from a fresh GUID. Each test instance gets its own value, and every
    ''' syndrome, gene and linked-gene name built below embeds it, so lookups by name match only the
    ''' rows this test created in the shared database.
    ''' </summary>
    Private ReadOnly pszTag As String = Guid.NewGuid().ToString("N").Substring(0, 6)

    ''' <summary>
    ''' Starts from the main menu and goes through 033's Add syndrome command to 034. Callers must
    ''' already be on frmIMSH000, because the first click reads cmdGenetics from it.
    ''' </summary>
    Private Shared Function OpenAddSyndrome() As Heron.frmIMSH034
        ClickOn(Run(Function() Forms.frmIMSH000.cmdGenetics))
        ClickOn(Run(Function() Forms.frmIMSH033.cmdAddSyndrome))
        Return Run(Function() Forms.frmIMSH034)
    End Function

    ''' <summary>
    ''' Types the three boxes only. The category is picked by each caller, so different tests can
    ''' file syndromes under different categories.
    ''' </summary>
    Private Shared Sub FillSyndrome(frm As Heron.frmIMSH034, pszDescription As String, pszAbbreviation As String, pszIncidence As String)
        TypeInto(frm.txtDescription, pszDescription)
        TypeInto(frm.txtAbbreviation, pszAbbreviation)
        TypeInto(frm.txtIncidence, pszIncidence)
    End Sub

    ''' <summary>
    ''' The type is fixed at "Duplication", which is why the expected gene lines in
    ''' GenesAreAddedCheckedAndDeleted carry that value in their fourth field.
    ''' </summary>
    Private Shared Sub FillGene(frm As Heron.frmIMSH035, pszChromosome As String, pszRegion As String, pszGene As String, pszOnset As String)
        Pick(frm.lstTypes, "Duplication")
        TypeInto(frm.txtChromosome, pszChromosome)
        TypeInto(frm.txtRegion, pszRegion)
        TypeInto(frm.txtGene, pszGene)
        TypeInto(frm.txtOnset, pszOnset)
    End Sub

    ''' <summary>A Chromosomal syndrome with two genes, added through 034 and its Genes link; ends on 035.</summary>
    Private Function SyndromeWithGenes() As Heron.frmIMSH035
        Dim frmAdd = OpenAddSyndrome()
        Pick(frmAdd.lstCategories, "Chromosomal")
        FillSyndrome(frmAdd, "Syndrome " & pszTag, "S" & pszTag, "700")
        ' The syndrome is added before the Genes link is clicked, so 035 opens for a stored
        ' syndrome. SyndromeIsAddedAndRefusesBadInput shows that 035 then carries the description
        ' of the syndrome just added.
        ClickOn(frmAdd.txtAdd)
        ClickOn(frmAdd.txtGenes)
        Dim frm = Run(Function() Forms.frmIMSH035)
        ' Two genes, "A" and "B" followed by the tag, on chromosome 21, region 21q22, onset 0. The
        ' form stays on 035 across both adds, so the returned form already lists both, and later
        ' tests pick them by these names.
        For Each pszGene In {"A" & pszTag, "B" & pszTag}
            FillGene(frm, "21", "21q22", pszGene, "0")
            ClickOn(frm.txtAdd)
        Next
        Return frm
    End Function

    ''' <summary>033 with the test's syndrome picked.</summary>
    Private Function PickSyndrome() As Heron.frmIMSH033
        ' Resets to the menu first, so it can follow any screen. The category is picked before the
        ' syndrome because the test's syndrome was filed as Chromosomal.
        ResetToMenu()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdGenetics))
        Dim frm = Run(Function() Forms.frmIMSH033)
        Pick(frm.lstCategories, "Chromosomal")
        Pick(frm.lstSyndromes, "Syndrome " & pszTag)
        Return frm
    End Function

    <Fact>
    Public Sub CategoryListsItsSyndromes()
        SyndromeWithGenes()
        Dim frm = PickSyndrome()
        Assert.Contains("Syndrome " & pszTag, Lines(frm.lstSyndromes))
        ' With a syndrome picked, both the gene-association and update commands must be enabled.
        Assert.True(Run(Function() frm.cmdAssociateGenes.Enabled AndAlso frm.cmdUpdateSyndrome.Enabled))
        ' After switching to a different category, the message box must start with H033-21.
        Pick(frm.lstCategories, "Mitochondrial")
        Assert.StartsWith("H033-21", TextOf(frm.txtMessage))
    End Sub

    <Fact>
    Public Sub SyndromeIsAddedAndRefusesBadInput()
        Dim frm = OpenAddSyndrome()
        Pick(frm.lstCategories, "Single gene")
        ' Each row holds description, abbreviation, incidence and the expected message prefix.
        ' Every row breaks one field of an otherwise valid entry: blank description, blank
        ' abbreviation, non-numeric incidence, incidence -1, incidence 1000000. Since the same
        ' form is reused, FillSyndrome retypes all three boxes on each pass.
        For Each arrCase In {({"", "AB", "1", "H034-18"}), ({"Rare " & pszTag, "", "1", "H034-21"}), ({"Rare " & pszTag, "AB", "many", "H034-30"}),
                             ({"Rare " & pszTag, "AB", "-1", "H034-33"}), ({"Rare " & pszTag, "AB", "1000000", "H034-36"})}
            FillSyndrome(frm, arrCase(0), arrCase(1), arrCase(2))
            ClickOn(frm.txtAdd)
            Assert.StartsWith(arrCase(3), TextOf(frm.txtMessage))
        Next
        FillSyndrome(frm, "Rare " & pszTag, "RA", "12")
        ClickOn(frm.txtAdd)
        ' A valid add reports H034-48. Single() then also proves only one row has this
        ' description. The category "Single gene" is stored as SG, and the incidence 12 is stored
        ' as typed.
        Assert.StartsWith("H034-48", TextOf(frm.txtMessage))
        Assert.Equal("SG|12|RA", Rows("SELECT cc_category || '|' || num_incidence || '|' || ch_abbreviation FROM tblSyndromes WHERE ch_syndrome_desc = ?", "Rare " & pszTag).Single())
        ' Adding again with unchanged boxes must be refused with H034-42 rather than creating a
        ' second row.
        ClickOn(frm.txtAdd)
        Assert.StartsWith("H034-42", TextOf(frm.txtMessage))
        ClickOn(frm.txtGenes)
        Assert.Equal("Rare " & pszTag, TextOf(Run(Function() Forms.frmIMSH035.txtDescription)))
    End Sub

    <Fact>
    Public Sub GenesAreAddedCheckedAndDeleted()
        Dim frm = SyndromeWithGenes()
        ' Take(5) keeps chromosome, region, gene, type and onset and drops any later fields. The
        ' expected order is the order the two genes were added.
        Assert.Equal({"21|21q22|A" & pszTag & "|Duplication|0", "21|21q22|B" & pszTag & "|Duplication|0"}, Lines(frm.lstGenes).Select(Function(line) String.Join("|", line.Split("|"c).Take(5))))
        ' Each row breaks one field of a valid gene (chromosome 1, region 1p, gene C plus tag,
        ' onset 0): chromosome X, -1 or 24, a blank gene, a blank region, or onset "young".
        ' Chromosome 21 is accepted elsewhere while 24 is refused.
        For Each arrCase In {({"X", "1p", "C" & pszTag, "0", "H035-66"}), ({"-1", "1p", "C" & pszTag, "0", "H035-67"}), ({"24", "1p", "C" & pszTag, "0", "H035-68"}),
                             ({"1", "1p", "", "0", "H035-69"}), ({"1", "", "C" & pszTag, "0", "H035-72"}), ({"1", "1p", "C" & pszTag, "young", "H035-75"})}
            FillGene(frm, arrCase(0), arrCase(1), arrCase(2), arrCase(3))
            ClickOn(frm.txtAdd)
            Assert.StartsWith(arrCase(4), TextOf(frm.txtMessage))
        Next
        ' After gene A is deleted with H035-93, field 2 of the remaining lines, the gene name,
        ' must be only B.
        Pick(frm.lstGenes, "A" & pszTag)
        ClickOn(frm.txtDelete)
        Assert.StartsWith("H035-93", TextOf(frm.txtMessage))
        Assert.Equal({"B" & pszTag}, Lines(frm.lstGenes).Select(Function(line) line.Split("|"c)(2)))
    End Sub

    <Fact>
    Public Sub SurveyListsTheGenesOfACategory()
        SyndromeWithGenes()
        ClickOn(PickSyndrome().cmdDNASurvey)
        Dim frm = Run(Function() Forms.frmIMSH036)
        Pick(frm.lstCategories, "Chromosomal")
        ' Survey lines read chromosome|region|gene|syndrome for the picked category.
        Assert.Contains("21|21q22|A" & pszTag & "|Syndrome " & pszTag, Lines(frm.lstGenes))
        ' The count box must equal the number of listed lines, shown as text.
        Assert.Equal(Lines(frm.lstGenes).Count.ToString(), TextOf(frm.txtGenes))
    End Sub

    <Fact>
    Public Sub GenesByNameOpenTheirNotes()
        SyndromeWithGenes()
        ' Writes an RTF notes file named after gene A into GeneTextFiles under the program's file
        ' path. Picking A on 037 must show this text on 043. No file is written for B, and picking
        ' B must give H043-03.
        File.WriteAllText(Path.Combine(Heron.modCommon.pszFilePath, "GeneTextFiles", "A" & pszTag & ".rtf"), "{\rtf1\ansi Gene notes " & pszTag & "\par}")
        ClickOn(PickSyndrome().cmdGenes)
        Dim frm = Run(Function() Forms.frmIMSH037)
        Assert.Contains("A" & pszTag & "|21|21q22|Syndrome " & pszTag & "|Chromosomal|", Lines(frm.lstGenes))
        Pick(frm.lstGenes, "A" & pszTag)
        ' Only 043 is visible, so 037 is hidden while the notes show.
        Assert.Equal({"frmIMSH043"}, VisibleScreens())
        Assert.Contains("Gene notes " & pszTag, TextOf(Run(Function() Forms.frmIMSH043.rtbNotes)))
        ' Prior returns to 037 so that its gene list can be picked again.
        ClickOn(Run(Function() Forms.frmIMSH043.txtPrior))
        Pick(frm.lstGenes, "B" & pszTag)
        Assert.StartsWith("H043-03", TextOf(Run(Function() Forms.frmIMSH043.txtMessage)))
    End Sub

    <Fact>
    Public Sub GenesByCategoryFollowThePickedCategory()
        SyndromeWithGenes()
        Dim frmMenu = PickSyndrome()
        ClickOn(frmMenu.cmdGenesCategory)
        Dim frm = Run(Function() Forms.frmIMSH038)
        ' Lines on 038 read gene|syndrome|chromosome|region.
        Assert.Contains("A" & pszTag & "|Syndrome " & pszTag & "|21|21q22", Lines(frm.lstGenes))
        Pick(frm.lstCategories, "Mitochondrial")
        ' After switching to Mitochondrial, no line may mention this test's tag.
        Assert.DoesNotContain(Lines(frm.lstGenes), Function(line) line.Contains(pszTag))
    End Sub

    <Fact>
    Public Sub GenesByChromosomeListEveryGene()
        SyndromeWithGenes()
        ClickOn(PickSyndrome().cmdGenesChromosomes)
        Dim frm = Run(Function() Forms.frmIMSH039)
        Assert.Contains("21|21q22|B" & pszTag & "|Syndrome " & pszTag & "|Chromosomal|", Lines(frm.lstGenes))
        ' The count box is compared with the count of all rows in tblSyndromeGenes, not only this
        ' syndrome's rows, so 039 covers genes from every test's syndromes.
        Assert.Equal(Rows("SELECT COUNT(*) FROM tblSyndromeGenes").Single(), TextOf(frm.txtGenes))
    End Sub

    ''' <summary>041 for the test's syndrome, with its first gene linked to the user.</summary>
    Private Function LinkFirstGene() As Heron.frmIMSH041
        ' Assumes SyndromeWithGenes has already run. It opens 041 for the picked syndrome and
        ' links gene A to the user.
        ClickOn(PickSyndrome().cmdUserGenes)
        Dim frm = Run(Function() Forms.frmIMSH041)
        Pick(frm.lstGenes, "A" & pszTag)
        ClickOn(frm.txtAdd)
        Return frm
    End Function

    <Fact>
    Public Sub UserLinksGenesAndUnlinksOne()
        SyndromeWithGenes()
        Dim frm = LinkFirstGene()
        Pick(frm.lstGenes, "B" & pszTag)
        ClickOn(frm.txtAdd)
        ' Lines are filtered by the tag because the user's linked genes also include those from
        ' other tests.
        Assert.Equal({"A" & pszTag, "B" & pszTag}, Lines(frm.lstUserGenes).Where(Function(line) line.Contains(pszTag)))
        Pick(frm.lstGenes, "A" & pszTag)
        ' Linking A a second time must be refused with H041-75.
        ClickOn(frm.txtAdd)
        Assert.StartsWith("H041-75", TextOf(frm.txtMessage))
        Pick(frm.lstUserGenes, "A" & pszTag)
        ClickOn(frm.txtDelete)
        Assert.Equal({"B" & pszTag}, Lines(frm.lstUserGenes).Where(Function(line) line.Contains(pszTag)))
        Assert.StartsWith("H041-93", TextOf(frm.txtMessage))
        ' After the unlink, neither Delete nor Changes may be enabled.
        Assert.False(Run(Function() frm.txtDelete.Enabled OrElse frm.txtChanges.Enabled))
    End Sub

    <Fact>
    Public Sub SummaryTalliesTheLinkedGenes()
        SyndromeWithGenes()
        LinkFirstGene()
        ClickOn(PickSyndrome().cmdSummaryStatistics)
        Dim frm = Run(Function() Forms.frmIMSH040)
        ' The tally line for gene A must end its known fields with 1, since only this test links
        ' this uniquely named gene. The user count is only required to be at least 1, because
        ' other tests link genes too.
        Assert.Contains(Lines(frm.lstTallies), Function(line) line.StartsWith("Chromosomal|Syndrome " & pszTag & "|A" & pszTag & "|1"))
        Assert.True(CInt(TextOf(frm.txtUsers)) >= 1)
    End Sub

    ''' <summary>056 for the test's first gene, linked to the user on 041.</summary>
    Private Function OpenFirstGeneMutations() As Heron.frmIMSH056
        ' Builds the whole chain itself, from syndrome to linked gene to 056, so tests that call
        ' it must not call SyndromeWithGenes as well.
        SyndromeWithGenes()
        Dim frmGenes = LinkFirstGene()
        Pick(frmGenes.lstUserGenes, "A" & pszTag)
        ClickOn(frmGenes.txtChanges)
        Return Run(Function() Forms.frmIMSH056)
    End Function

    <Fact>
    Public Sub MutationsAreRecordedCheckedAndDeleted()
        Dim frm = OpenFirstGeneMutations()
        Assert.Equal("A" & pszTag, TextOf(frm.txtGene))
        ' 056 opens for the chosen gene with a message starting H056-21 before anything is
        ' entered.
        Assert.StartsWith("H056-21", TextOf(frm.txtMessage))
        Pick(frm.lstTypes, "Point mutation")
        ' The type is picked once and both mutations take it. Listed lines read type, hyphen,
        ' description.
        For Each pszMutation In {"c.2149G>A", "c.2150C>T"}
            TypeInto(frm.txtMutationDesc, pszMutation)
            ClickOn(frm.txtAdd)
        Next
        Assert.Equal({"Point mutation-c.2149G>A", "Point mutation-c.2150C>T"}, Lines(frm.lstMutations))
        ' The box still holds c.2150C>T, so this add is a duplicate and must give H056-75. A blank
        ' description must give H056-33.
        ClickOn(frm.txtAdd)
        Assert.StartsWith("H056-75", TextOf(frm.txtMessage))
        TypeInto(frm.txtMutationDesc, "")
        ClickOn(frm.txtAdd)
        Assert.StartsWith("H056-33", TextOf(frm.txtMessage))
        ' The mutation is picked by its description alone, without the type prefix.
        Pick(frm.lstMutations, "c.2149G>A")
        ClickOn(frm.txtDelete)
        Assert.Equal({"Point mutation-c.2150C>T"}, Lines(frm.lstMutations))
    End Sub

    <Fact>
    Public Sub GeneLinkedAfterAnUnlinkShowsNoneOfItsMutations()
        Dim frm = OpenFirstGeneMutations()
        Pick(frm.lstTypes, "Point mutation")
        TypeInto(frm.txtMutationDesc, "c.35G>A")
        ClickOn(frm.txtAdd)
        ' Prior returns to 041, where A is unlinked and B linked. Changes for B then reuses the
        ' same 056 form held in frm, so the assertions check that it reloads for B and drops A's
        ' mutation.
        ClickOn(frm.txtPrior)
        Dim frmGenes = Run(Function() Forms.frmIMSH041)
        Pick(frmGenes.lstUserGenes, "A" & pszTag)
        ClickOn(frmGenes.txtDelete)
        Pick(frmGenes.lstGenes, "B" & pszTag)
        ClickOn(frmGenes.txtAdd)
        Pick(frmGenes.lstUserGenes, "B" & pszTag)
        ClickOn(frmGenes.txtChanges)
        Assert.Equal("B" & pszTag, TextOf(frm.txtGene))
        Assert.Empty(Lines(frm.lstMutations))
    End Sub

    <Fact>
    Public Sub SyndromeIsUpdatedCheckedAndDeleted()
        SyndromeWithGenes()
        ClickOn(PickSyndrome().cmdUpdateSyndrome)
        Dim frm = Run(Function() Forms.frmIMSH042)
        ' 042 loads the incidence 700 that SyndromeWithGenes entered.
        Assert.Equal("700", TextOf(frm.txtIncidence))
        Pick(frm.lstCategories, "Multifactorial")
        TypeInto(frm.txtDescription, "Renamed " & pszTag)
        TypeInto(frm.txtIncidence, "650")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H042-78", TextOf(frm.txtMessage))
        ' Multifactorial is stored as MU, and the new incidence 650 is stored as typed.
        Assert.Equal("MU|650", Rows("SELECT cc_category || '|' || num_incidence FROM tblSyndromes WHERE ch_syndrome_desc = ?", "Renamed " & pszTag).Single())
        TypeInto(frm.txtDescription, "Other " & pszTag)
        ' Rows hold description, incidence, abbreviation and expected prefix. They are: blank
        ' description, incidence x, -1, 1000000, and a blank abbreviation.
        For Each arrCase In {({"", "1", "AB", "H042-27"}), ({"Other " & pszTag, "x", "AB", "H042-30"}), ({"Other " & pszTag, "-1", "AB", "H042-33"}),
                             ({"Other " & pszTag, "1000000", "AB", "H042-36"}), ({"Other " & pszTag, "1", "", "H042-39"})}
            TypeInto(frm.txtDescription, arrCase(0))
            TypeInto(frm.txtIncidence, arrCase(1))
            TypeInto(frm.txtAbbreviation, arrCase(2))
            ClickOn(frm.txtUpdate)
            Assert.StartsWith(arrCase(3), TextOf(frm.txtMessage))
        Next
        ' None of the refused updates was saved, so Delete acts on the syndrome stored as
        ' "Renamed", and its row must then be gone.
        ClickOn(frm.txtDelete)
        Assert.StartsWith("H042-84", TextOf(frm.txtMessage))
        Assert.Empty(Rows("SELECT ky_syndrome_id FROM tblSyndromes WHERE ch_syndrome_desc = ?", "Renamed " & pszTag))
    End Sub

    <Fact>
    Public Sub SyndromeNameUsedByAnotherIsRefused()
        SyndromeWithGenes()
        Dim frmAdd = OpenAddSyndrome()
        Pick(frmAdd.lstCategories, "Chromosomal")
        ' A second Chromosomal syndrome whose name differs from the first only by its prefix word.
        FillSyndrome(frmAdd, "Second " & pszTag, "S2", "5")
        ClickOn(frmAdd.txtAdd)
        Dim frmMenu = PickSyndrome()
        Pick(frmMenu.lstSyndromes, "Second " & pszTag)
        ClickOn(frmMenu.cmdUpdateSyndrome)
        Dim frm = Run(Function() Forms.frmIMSH042)
        ' Renaming it to the first syndrome's name with a lower-case first letter must be refused
        ' with H042-72, so the name check ignores case.
        TypeInto(frm.txtDescription, "syndrome " & pszTag)
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H042-72", TextOf(frm.txtMessage))
        ClickOn(frm.txtGenes)
        ' The Genes link on 042 leaves 035 as the only visible screen.
        Assert.Equal({"frmIMSH035"}, VisibleScreens())
    End Sub
End Class
