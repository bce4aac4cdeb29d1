''' <summary>Section (a): locations, shopping lists and their items, from store to table.</summary>
Public Class ShoppingTests
    Inherits ScreenTests

    ''' <summary>
    ''' Same per-instance tag as in the other test classes. Every store, list and item description
    ''' ends with it, so LIKE '%' plus tag finds only this test's rows.
    ''' </summary>
    Private ReadOnly pszTag As String = Guid.NewGuid().ToString("N").Substring(0, 6)

    ''' <summary>030: a store in Petaluma, Sonoma, California.</summary>
    Private Shared Function OpenLocations() As Heron.frmIMSH030
        ' Every location in these tests is in Petaluma, picked from state down to city, and the
        ' location queries filter on that city.
        ClickOn(Run(Function() Forms.frmIMSH000.cmdLocations))
        Dim frm = Run(Function() Forms.frmIMSH030)
        Pick(frm.lstStates, "California")
        Pick(frm.lstCounties, "Sonoma")
        Pick(frm.lstCities, "Petaluma")
        Return frm
    End Function

    ''' <summary>
    ''' Ends at the menu, so the next helper starts from frmIMSH000.
    ''' </summary>
    Private Shared Sub AddLocation(pszStore As String)
        Dim frm = OpenLocations()
        TypeInto(frm.txtDescription, pszStore)
        ClickOn(frm.txtAdd)
        ResetToMenu()
    End Sub

    ''' <summary>001 Add, then 002 at the store.</summary>
    Private Shared Function OpenAddList(pszStore As String) As Heron.frmIMSH002
        ' Reaches 002 through Add on 001 and picks the same state, county and city before the
        ' store.
        ClickOn(Run(Function() Forms.frmIMSH000.cmdShopping))
        ClickOn(Run(Function() Forms.frmIMSH001.txtAdd))
        Dim frm = Run(Function() Forms.frmIMSH002)
        Pick(frm.lstStates, "California")
        Pick(frm.lstCounties, "Sonoma")
        Pick(frm.lstCities, "Petaluma")
        Pick(frm.lstLocations, pszStore)
        Return frm
    End Function

    Private Shared Sub AddList(pszStore As String, pszList As String)
        Dim frm = OpenAddList(pszStore)
        TypeInto(frm.txtDescription, pszList)
        ClickOn(frm.txtAdd)
        ResetToMenu()
    End Sub

    ''' <summary>001, pick the list, Update: 003.</summary>
    Private Shared Function OpenList(pszList As String) As Heron.frmIMSH003
        ' Picks the list by its description on 001, then Update opens 003 for it.
        ClickOn(Run(Function() Forms.frmIMSH000.cmdShopping))
        Pick(Run(Function() Forms.frmIMSH001.lstShopping), pszList)
        ClickOn(Run(Function() Forms.frmIMSH001.txtUpdate))
        Return Run(Function() Forms.frmIMSH003)
    End Function

    Private Shared Function OpenItems(pszList As String) As Heron.frmIMSH031
        ' The item screen 031 is reached through 003's Nutrients link.
        ClickOn(OpenList(pszList).txtNutrients)
        Return Run(Function() Forms.frmIMSH031)
    End Function

    ''' <summary>
    ''' Group before item, since the item is chosen from the picked group. Quantity is free text, so
    ''' "1 gallon" is valid.
    ''' </summary>
    Private Shared Sub AddItem(frm As Heron.frmIMSH031, pszGroup As String, pszNutrient As String, pszQuantity As String, pszDescription As String)
        Pick(frm.lstGroups, pszGroup)
        Pick(frm.lstGroupItems, pszNutrient)
        TypeInto(frm.txtQuantity, pszQuantity)
        TypeInto(frm.txtItemDescription, pszDescription)
        ClickOn(frm.txtAdd)
    End Sub

    ''' <summary>A store, a list at it, and two items on the list.</summary>
    Private Function ListWithItems() As String
        AddLocation("Store " & pszTag)
        AddList("Store " & pszTag, "List " & pszTag)
        Dim frm = OpenItems("List " & pszTag)
        ' Apples and Milk, whose descriptions both end with the tag. That lets deletion tests find
        ' them with LIKE.
        AddItem(frm, "Fruit", "Apple", "6", "Apples " & pszTag)
        AddItem(frm, "Dairy", "Milk", "1 gallon", "Milk " & pszTag)
        ResetToMenu()
        Return "List " & pszTag
    End Function

    Private Function ItemDate(pszColumn As String, pszDescription As String) As String
        ' The column name is joined into the SQL text, while the description is a parameter.
        ' Single() requires exactly one matching item, which the tagged description provides.
        Return Rows("SELECT " & pszColumn & " FROM tblShoppingListNutrients WHERE ch_nutrient_desc = ?", pszDescription).Single()
    End Function

    <Fact>
    Public Sub LocationsBrowseAddAndRefuseBlankOrDuplicate()
        Dim frm = OpenLocations()
        TypeInto(frm.txtDescription, "Market " & pszTag)
        ClickOn(frm.txtAdd)
        Assert.Contains("Market " & pszTag, Lines(frm.lstAddresses))
        ' A new location is stored with dt_end 9999-12-31, which the tests treat as still open.
        Assert.Equal("9999-12-31 00:00:00", Rows("SELECT dt_end FROM tblLocations WHERE ch_location_desc = ? AND ch_location_city = 'Petaluma'", "Market " & pszTag).Single())
        ' The same name in upper case must be refused with H030-64, so the duplicate check ignores
        ' case. A blank name must give H030-60.
        TypeInto(frm.txtDescription, "MARKET " & pszTag)
        ClickOn(frm.txtAdd)
        Assert.StartsWith("H030-64", TextOf(frm.txtMessage))
        TypeInto(frm.txtDescription, "")
        ClickOn(frm.txtAdd)
        Assert.StartsWith("H030-60", TextOf(frm.txtMessage))
    End Sub

    <Fact>
    Public Sub LocationUpdatedThenDeletedDropsFromTheList()
        AddLocation("Old " & pszTag)
        Dim frm = OpenLocations()
        Pick(frm.lstAddresses, "Old " & pszTag)
        TypeInto(frm.txtDescription, "New " & pszTag)
        ClickOn(frm.txtUpdate)
        Pick(frm.lstAddresses, "New " & pszTag)
        ClickOn(frm.txtDelete)
        Assert.DoesNotContain("New " & pszTag, Lines(frm.lstAddresses))
        ' After Delete, the row still exists but its dt_end is before now, so deleting ends the
        ' location rather than removing its row.
        Assert.True(CDate(Rows("SELECT dt_end FROM tblLocations WHERE ch_location_desc = ?", "New " & pszTag).Single()) < Now)
    End Sub

    <Fact>
    Public Sub ListsAreAddedAtAStoreAndRefuseBlankOrDuplicate()
        AddLocation("Store " & pszTag)
        Dim frm = OpenAddList("Store " & pszTag)
        For Each pszList In {"Weekly " & pszTag, "Party " & pszTag}
            TypeInto(frm.txtDescription, pszList)
            ClickOn(frm.txtAdd)
            ' Two lists at one store both succeed with H002-78. The form stays on 002 between
            ' adds.
            Assert.StartsWith("H002-78", TextOf(frm.txtMessage))
        Next
        ' A lower-case copy of an existing name must give H002-072, and a blank name H002-66.
        TypeInto(frm.txtDescription, "weekly " & pszTag)
        ClickOn(frm.txtAdd)
        Assert.StartsWith("H002-072", TextOf(frm.txtMessage))
        TypeInto(frm.txtDescription, "")
        ClickOn(frm.txtAdd)
        Assert.StartsWith("H002-66", TextOf(frm.txtMessage))
        ClickOn(frm.txtPrior)
        Dim lstShopping = Lines(Run(Function() Forms.frmIMSH001.lstShopping))
        ' Lines on 001 read store|list|date shopped. A new list shows 12/31/9999 until it is
        ' shopped.
        Assert.Contains("Store " & pszTag & "|Weekly " & pszTag & "|12/31/9999|", lstShopping)
        Assert.Contains("Store " & pszTag & "|Party " & pszTag & "|12/31/9999|", lstShopping)
    End Sub

    <Fact>
    Public Sub ListsSortByDescriptionDateOrLocation()
        AddLocation("B Store " & pszTag)
        AddLocation("A Store " & pszTag)
        AddList("B Store " & pszTag, "A list " & pszTag)
        AddList("A Store " & pszTag, "B list " & pszTag)
        Dim frmList = OpenList("A list " & pszTag)
        ' Only "A list" gets a real date, 01/02/2026, while "B list" keeps 12/31/9999.
        TypeInto(frmList.txtDateShopped, "01/02/2026")
        ClickOn(frmList.txtUpdate)
        ClickOn(frmList.txtPrior)
        Dim frm = Run(Function() Forms.frmIMSH001)
        ' Returns the list names (field 1) of this test's lines, in display order.
        Dim Order = Function() Lines(frm.lstShopping).Where(Function(line) line.Contains(pszTag)).Select(Function(line) line.Split("|"c)(1)).ToList()
        Pick(frm.lstSorts, "By description")
        Assert.Equal({"A list " & pszTag, "B list " & pszTag}, Order())
        Pick(frm.lstSorts, "By date")
        ' By date, the list still at 12/31/9999 comes before the one shopped 01/02/2026, so later
        ' dates come first.
        Assert.Equal({"B list " & pszTag, "A list " & pszTag}, Order())
        Pick(frm.lstSorts, "By location")
        ' By location, "B list" sits at "A Store" and sorts first, although its own name sorts
        ' second.
        Assert.Equal({"B list " & pszTag, "A list " & pszTag}, Order())
    End Sub

    <Fact>
    Public Sub PickingAListEnablesDeleteWhichRemovesItAndItsItems()
        Dim pszList = ListWithItems()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdShopping))
        Dim frm = Run(Function() Forms.frmIMSH001)
        ' Delete stays disabled until a list is picked. After the pick, both Delete and Update are
        ' enabled.
        Assert.False(Run(Function() frm.txtDelete.Enabled))
        Pick(frm.lstShopping, pszList)
        Assert.True(Run(Function() frm.txtDelete.Enabled AndAlso frm.txtUpdate.Enabled))
        ClickOn(frm.txtDelete)
        Assert.DoesNotContain(Lines(frm.lstShopping), Function(line) line.Contains(pszList))
        ' Deleting the list also removes its items, whose descriptions end with the tag.
        Assert.Empty(Rows("SELECT ch_nutrient_desc FROM tblShoppingListNutrients WHERE ch_nutrient_desc LIKE ?", "%" & pszTag))
    End Sub

    <Fact>
    Public Sub ListShowsItsItemsAndIsUpdated()
        Dim pszList = ListWithItems()
        Dim frm = OpenList(pszList)
        ' Milk's Dairy line comes before Fruit's Apple line, the reverse of the order they were
        ' added.
        Assert.Equal({"Dairy|Milk|1 gallon|Milk " & pszTag, "Fruit|Apple|6|Apples " & pszTag}, Lines(frm.lstNutrients).Select(Function(line) line.TrimEnd("|"c)))
        TypeInto(frm.txtDescription, "Renamed " & pszTag)
        TypeInto(frm.txtDateShopped, "12/01/2026")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H003-75", TextOf(frm.txtMessage))
        ' A date typed as MM/dd/yyyy is stored as yyyy-MM-dd with a midnight time.
        Assert.Equal("2026-12-01 00:00:00", Rows("SELECT dt_shopped FROM tblShoppingLists WHERE ch_shopping_list_desc = ?", "Renamed " & pszTag).Single())
    End Sub

    <Fact>
    Public Sub ListUpdateRefusesBlankBadDateOrDuplicate()
        AddLocation("Store " & pszTag)
        AddList("Store " & pszTag, "First " & pszTag)
        AddList("Store " & pszTag, "Second " & pszTag)
        Dim frm = OpenList("Second " & pszTag)
        TypeInto(frm.txtDescription, "")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H003-57", TextOf(frm.txtMessage))
        TypeInto(frm.txtDescription, "Second " & pszTag)
        ' 13/45/2026 is not a valid month and day, so the update gives H003-63.
        TypeInto(frm.txtDateShopped, "13/45/2026")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H003-63", TextOf(frm.txtMessage))
        ' The date is made valid again before the name is changed to First's, so the check that is
        ' reached is the duplicate-name one, giving H003-069.
        TypeInto(frm.txtDateShopped, "12/01/2026")
        TypeInto(frm.txtDescription, "First " & pszTag)
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H003-069", TextOf(frm.txtMessage))
    End Sub

    <Fact>
    Public Sub CopyAddsAListThatStoreCanRecord()
        Dim pszList = ListWithItems()
        Dim frm = OpenList(pszList)
        ClickOn(frm.txtCopy)
        Assert.StartsWith("H003-48", TextOf(frm.txtMessage))
        ' Copy adds exactly one list whose name is the original followed by a space and more text.
        ' The form then shows the copy with no items.
        Assert.Single(Rows("SELECT ch_shopping_list_desc FROM tblShoppingLists WHERE ch_shopping_list_desc LIKE ?", pszList & " %"))
        Assert.Empty(Lines(frm.lstNutrients))
        Dim pszCopy = "Copy " & pszTag
        TypeInto(frm.txtDescription, pszCopy)
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H003-75", TextOf(frm.txtMessage))
        ' Renaming the shown list leaves the original untouched, which confirms that 003 had
        ' switched to the copy.
        Assert.Single(Rows("SELECT ch_shopping_list_desc FROM tblShoppingLists WHERE ch_shopping_list_desc = ?", pszList))
        Assert.Equal("9999-12-31 00:00:00", Rows("SELECT dt_arrived_home FROM tblShoppingLists WHERE ch_shopping_list_desc = ?", pszCopy).Single())
        ResetToMenu()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdStore))
        Dim frmStore = Run(Function() Forms.frmIMSH013)
        Pick(frmStore.lstShoppingLists, pszCopy)
        ' On 013, the copy's unrecorded arrival shows as 12/31/9999.
        Assert.Equal("12/31/9999", TextOf(frmStore.txtArriveDate))
    End Sub

    <Fact>
    Public Sub SearchFindsTheListsHoldingANutrientAndOpensOne()
        Dim pszList = ListWithItems()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdShopping))
        ' Picking this search choice on 001 opens 004.
        Pick(Run(Function() Forms.frmIMSH001.lstSearches), "By nutrient")
        Dim frm = Run(Function() Forms.frmIMSH004)
        Pick(frm.lstGroups, "Fruit")
        Pick(frm.lstGroupItems, "Apple")
        Assert.Contains(pszList, Lines(frm.lstShoppingLists))
        Pick(frm.lstGroupItems, "Banana")
        ' Picking Banana must give H004-033.
        Assert.StartsWith("H004-033", TextOf(frm.txtMessage))
        Pick(frm.lstGroupItems, "Apple")
        Pick(frm.lstShoppingLists, pszList)
        ' The list is picked and then clicked before Update. Update must open 003 on that list.
        ClickOn(frm.lstShoppingLists)
        ClickOn(frm.txtUpdate)
        Assert.Equal(pszList, TextOf(Run(Function() Forms.frmIMSH003.txtDescription)))
    End Sub

    <Fact>
    Public Sub ItemsAreAddedWithDefaultsAndRefuseBlanks()
        AddLocation("Store " & pszTag)
        AddList("Store " & pszTag, "List " & pszTag)
        Dim frm = OpenItems("List " & pszTag)
        AddItem(frm, "Grains", "Rice", "2 kg", "Rice " & pszTag)
        Assert.Equal({"Grains|Rice|2 kg"}, Lines(frm.lstNutrients).Select(Function(line) String.Join("|", line.Split("|"c).Take(3))))
        ' A new item gets storage NO and dt_consumed 9999-12-31 until it is stored and eaten.
        Assert.Equal("NO|9999-12-31 00:00:00", Rows("SELECT cc_storage || '|' || dt_consumed FROM tblShoppingListNutrients WHERE ch_nutrient_desc = ?", "Rice " & pszTag).Single())
        ' A blank quantity gives H031-048, and a blank description H031-051.
        AddItem(frm, "Grains", "Oats", "", "Oats " & pszTag)
        Assert.StartsWith("H031-048", TextOf(frm.txtMessage))
        AddItem(frm, "Grains", "Oats", "1", "")
        Assert.StartsWith("H031-051", TextOf(frm.txtMessage))
        ClickOn(frm.txtPrior)
        ' Prior on 031 returns to 001, not to 003.
        Assert.Equal({"frmIMSH001"}, VisibleScreens())
    End Sub

    <Fact>
    Public Sub ItemIsUpdatedAndDeleted()
        Dim pszList = ListWithItems()
        Dim frm = OpenItems(pszList)
        Pick(frm.lstNutrients, "Milk " & pszTag)
        TypeInto(frm.txtQuantity, "2 gallons")
        TypeInto(frm.txtItemDescription, "Whole milk " & pszTag)
        ClickOn(frm.txtUpdate)
        Assert.Contains(Lines(frm.lstNutrients), Function(line) line.StartsWith("Dairy|Milk|2 gallons|Whole milk " & pszTag))
        TypeInto(frm.txtQuantity, "")
        ' Updating with a blank quantity must give H031-066.
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H031-066", TextOf(frm.txtMessage))
        Pick(frm.lstNutrients, "Apples " & pszTag)
        ClickOn(frm.txtDelete)
        Assert.DoesNotContain(Lines(frm.lstNutrients), Function(line) line.Contains("Apples " & pszTag))
    End Sub

    ''' <summary>A list with one item, shopped today, its trip and the item's storage recorded in 013.</summary>
    Private Function StoreItem(pszGroup As String, pszNutrient As String) As Heron.frmIMSH013
        AddLocation("Store " & pszTag)
        AddList("Store " & pszTag, "List " & pszTag)
        AddItem(OpenItems("List " & pszTag), pszGroup, pszNutrient, "1", "Item " & pszTag)
        ResetToMenu()
        Dim frmList = OpenList("List " & pszTag)
        ' The list is marked as shopped today before 013 is opened. The trip then runs 09:15 to
        ' 09:45, and the item is stored at 09:50 in the Refrigerator.
        TypeInto(frmList.txtDateShopped, Today.ToString("MM/dd/yyyy"))
        ClickOn(frmList.txtUpdate)
        ResetToMenu()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdStore))
        Dim frm = Run(Function() Forms.frmIMSH013)
        Pick(frm.lstShoppingLists, "List " & pszTag)
        TypeInto(frm.txtLeftDate, Today.ToString("MM/dd/yyyy"))
        TypeInto(frm.txtLeftTime, "09:15")
        TypeInto(frm.txtArriveDate, Today.ToString("MM/dd/yyyy"))
        TypeInto(frm.txtArriveTime, "09:45")
        Pick(frm.lstNutrients, pszNutrient)
        Pick(frm.lstStorage, "Refrigerator")
        TypeInto(frm.txtStoredDate, Today.ToString("MM/dd/yyyy"))
        TypeInto(frm.txtStoredTime, "09:50")
        ClickOn(frm.txtUpdate)
        Return frm
    End Function

    <Fact>
    Public Sub StoreRecordsTheTripAndWhereAnItemIsKept()
        Dim frm = StoreItem("Dairy", "Yogurt")
        Assert.StartsWith("H013-81", TextOf(frm.txtMessage))
        ' The arrival date and time are joined into one stored value, here today at 09:45:00.
        Assert.Equal(Today.ToString("yyyy-MM-dd") & " 09:45:00", Rows("SELECT dt_arrived_home FROM tblShoppingLists WHERE ch_shopping_list_desc = ?", "List " & pszTag).Single())
        ' Refrigerator is stored as FR.
        Assert.Equal("FR", ItemDate("cc_storage", "Item " & pszTag))
        Assert.Equal(Today.ToString("yyyy-MM-dd") & " 09:50:00", ItemDate("dt_storage", "Item " & pszTag))
    End Sub

    <Fact>
    Public Sub StoreRefusesMissingListItemOrBadTimes()
        Dim pszList = ListWithItems()
        Dim frmList = OpenList(pszList)
        TypeInto(frmList.txtDateShopped, Today.ToString("MM/dd/yyyy"))
        ClickOn(frmList.txtUpdate)
        ResetToMenu()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdStore))
        Dim frm = Run(Function() Forms.frmIMSH013)
        ' Rows are checked in order: no list picked (H013-54), then arrival 25:99 (H013-57). With
        ' the time valid but no item picked, the result is H013-69. With an item picked and stored
        ' time "xx", it is H013-72.
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H013-54", TextOf(frm.txtMessage))
        Pick(frm.lstShoppingLists, pszList)
        TypeInto(frm.txtArriveTime, "25:99")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H013-57", TextOf(frm.txtMessage))
        TypeInto(frm.txtArriveTime, "10:00")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H013-69", TextOf(frm.txtMessage))
        Pick(frm.lstNutrients, "Apple")
        TypeInto(frm.txtStoredTime, "xx")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H013-72", TextOf(frm.txtMessage))
    End Sub

    ''' <summary>014: sorted by group, the item (by its nutrient) prepared by washing a minute ago.</summary>
    Private Function PrepareItem(pszNutrient As String) As Heron.frmIMSH014
        ClickOn(Run(Function() Forms.frmIMSH000.cmdPrepare))
        Dim frm = Run(Function() Forms.frmIMSH014)
        Pick(frm.lstSorts, "By nutrient group")
        Pick(frm.lstNutrients, pszNutrient)
        Pick(frm.lstPreparations, "Washed")
        ' Date and time are set a minute before now, which keeps the preparation in the past,
        ' where dt_prepared is later checked against Now.
        TypeInto(frm.txtPrepDate, Now.AddMinutes(-1).ToString("MM/dd/yyyy"))
        TypeInto(frm.txtPrepTime, Now.AddMinutes(-1).ToString("HH:mm"))
        ClickOn(frm.txtUpdate)
        Return frm
    End Function

    <Fact>
    Public Sub PrepareListsStoredItemsAndRecordsThePreparation()
        StoreItem("Vegetables", "Carrot")
        ResetToMenu()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdPrepare))
        Dim frmList = Run(Function() Forms.frmIMSH014)
        ' 014 lists nothing until a sort is picked.
        Assert.Empty(Lines(frmList.lstNutrients))
        Pick(frmList.lstSorts, "By stored date")
        ' Sorted by stored date, lines read storage|date|group|item|…
        Assert.Contains("Refrigerator|" & Today.ToString("MM/dd/yyyy") & "|Vegetables|Carrot|", Lines(frmList.lstNutrients))
        ResetToMenu()
        Dim frm = PrepareItem("Carrot")
        ' A prepared item leaves the preparation list. Washed is stored as WA.
        Assert.DoesNotContain(Lines(frm.lstNutrients), Function(line) line.Contains("|Carrot|"))
        Assert.Equal("WA", ItemDate("cc_prepared", "Item " & pszTag))
        Assert.True(CDate(ItemDate("dt_prepared", "Item " & pszTag)) < Now)
    End Sub

    <Fact>
    Public Sub PrepareRefusesMissingItemOrBadDate()
        ListWithItems()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdPrepare))
        Dim frm = Run(Function() Forms.frmIMSH014)
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H014-54", TextOf(frm.txtMessage))
        Pick(frm.lstSorts, "By nutrient")
        Pick(frm.lstNutrients, "Apple")
        ' 02/30/2026 is not a real date, so the update gives H014-57. An update with nothing
        ' picked gives H014-54.
        TypeInto(frm.txtPrepDate, "02/30/2026")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H014-57", TextOf(frm.txtMessage))
    End Sub

    ''' <summary>015: the prepared item (by its nutrient) boiled a minute ago, for the given duration.</summary>
    Private Function CookItem(pszNutrient As String, pszDuration As String) As Heron.frmIMSH015
        ' Cooks an item already prepared by PrepareItem, boiled a minute ago, with the tag in the
        ' notes.
        ClickOn(Run(Function() Forms.frmIMSH000.cmdCook))
        Dim frm = Run(Function() Forms.frmIMSH015)
        Pick(frm.lstNutrients, pszNutrient)
        Pick(frm.lstCookingMethods, "Boiled")
        TypeInto(frm.txtCookDate, Now.AddMinutes(-1).ToString("MM/dd/yyyy"))
        TypeInto(frm.txtCookTime, Now.AddMinutes(-1).ToString("HH:mm"))
        TypeInto(frm.txtDuration, pszDuration)
        TypeInto(frm.txtNotes, "Notes " & pszTag)
        ClickOn(frm.txtUpdate)
        Return frm
    End Function

    <Fact>
    Public Sub CookRecordsMethodTimeDurationAndNotes()
        StoreItem("Vegetables", "Broccoli")
        ResetToMenu()
        PrepareItem("Broccoli")
        ResetToMenu()
        Dim frm = CookItem("Broccoli", "0")
        ' A duration of 0 gives H015-54, and "ten" gives H015-57. Only the second call, with 10,
        ' records the cooking.
        Assert.StartsWith("H015-54", TextOf(frm.txtMessage))
        TypeInto(frm.txtDuration, "ten")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H015-57", TextOf(frm.txtMessage))
        ResetToMenu()
        frm = CookItem("Broccoli", "10")
        Assert.DoesNotContain(Lines(frm.lstNutrients), Function(line) line.Contains("|Broccoli|"))
        ' Boiled is stored as BO, with the duration and notes as typed.
        Assert.Equal("BO|10|Notes " & pszTag, Rows("SELECT cc_cooking || '|' || int_cooking_duration || '|' || ch_cooking_notes FROM tblShoppingListNutrients WHERE ch_nutrient_desc = ?", "Item " & pszTag).Single())
    End Sub

    <Fact>
    Public Sub ConsumeRecordsWhenAndHowLong()
        StoreItem("Vegetables", "Potato")
        ResetToMenu()
        PrepareItem("Potato")
        ResetToMenu()
        CookItem("Potato", "10")
        ResetToMenu()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdConsume))
        Dim frm = Run(Function() Forms.frmIMSH016)
        Pick(frm.lstNutrients, "Potato")
        TypeInto(frm.txtConsumeDate, Today.ToString("MM/dd/yyyy"))
        TypeInto(frm.txtConsumeTime, Now.ToString("HH:mm"))
        ' A non-numeric duration gives H016-57. Once 15 is accepted, the item leaves the list.
        TypeInto(frm.txtDuration, "x")
        ClickOn(frm.txtUpdate)
        Assert.StartsWith("H016-57", TextOf(frm.txtMessage))
        TypeInto(frm.txtDuration, "15")
        ClickOn(frm.txtUpdate)
        Assert.DoesNotContain(Lines(frm.lstNutrients), Function(line) line.Contains("|Potato|"))
        Assert.Equal("15", ItemDate("int_consumed_duration", "Item " & pszTag))
        ' Only the date part of dt_consumed is compared, because the time typed was the current
        ' minute.
        Assert.Equal(Today.ToString("yyyy-MM-dd"), ItemDate("dt_consumed", "Item " & pszTag).Substring(0, 10))
    End Sub

    <Fact>
    Public Sub GlycemicIndexListsTheDaysConsumedItems()
        StoreItem("Grains", "Oats")
        ResetToMenu()
        PrepareItem("Oats")
        ResetToMenu()
        CookItem("Oats", "5")
        ResetToMenu()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdConsume))
        Dim frmConsume = Run(Function() Forms.frmIMSH016)
        Pick(frmConsume.lstNutrients, "Oats")
        ' The consumption is recorded on a fixed past day at 07:45, and 044 is later asked for
        ' that day.
        TypeInto(frmConsume.txtConsumeDate, "06/20/2025")
        TypeInto(frmConsume.txtConsumeTime, "07:45")
        TypeInto(frmConsume.txtDuration, "10")
        ClickOn(frmConsume.txtUpdate)
        ResetToMenu()
        ClickOn(Run(Function() Forms.frmIMSH000.cmdGlycemicIndex))
        Dim frm = Run(Function() Forms.frmIMSH044)
        TypeInto(frm.txtDate, "06/20/2025")
        ' 044 reacts when the date box is left, so each new date is followed by LeaveBox.
        LeaveBox(frm.txtDate)
        ' The day shows one line for the oats, starting with the time consumed.
        Assert.Equal({"07:45|Oats|1|55"}, Lines(frm.lstNutrients).Select(Function(line) line.TrimEnd("|"c)))
        TypeInto(frm.txtDate, "06/21/2025")
        LeaveBox(frm.txtDate)
        ' The next day must give H044-15, and the invalid date 06/31/2025 must give H044-06.
        Assert.StartsWith("H044-15", TextOf(frm.txtMessage))
        TypeInto(frm.txtDate, "06/31/2025")
        LeaveBox(frm.txtDate)
        Assert.StartsWith("H044-06", TextOf(frm.txtMessage))
    End Sub
End Class
