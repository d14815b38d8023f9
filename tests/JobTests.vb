' One test for each job of shared/JOBS.md, then the rules that the jobs rest on.
<Collection("Host")>
Public Class JobTests
    ''' <summary>
    ''' The one HostFixture of the "Host" collection: every test here shares its connection, its
    ''' seeded custom list 3 and the registry it emptied.
    ''' </summary>
    ReadOnly _Host As HostFixture

    ''' <summary>
    ''' xUnit passes in the collection fixture, so the registry wipe and the seeding of list 3
    ''' happen once for the collection, not once per test.
    ''' </summary>
    Public Sub New(ByVal oHost As HostFixture)
        _Host = oHost
    End Sub

    ' Job 1: the module start reads the current profile.
    <Fact>
    Public Sub ModuleStart_ReadsCurrentProfile()
        ' The module start runs in a fresh domain, so the module is set up again and re-reads the
        ' registry. With no CurrentProfile stored, the test expects PROFILE_ID -1 and profile 1;
        ' once "Profile3" is saved it expects "3 Profiles\Profile3\".
        Assert.Equal("-1 Profiles\Profile1\", StartModule())
        clCommon.SaveReg("Profiles", "CurrentProfile", "Profile3")
        Assert.Equal("3 Profiles\Profile3\", StartModule())
    End Sub

    ' Job 2: LoadOptions reads the general options and a custom list's overrides.
    <Fact>
    Public Sub LoadOptions_ReadsPricingAndOverrides()
        ' sProfile ends with a backslash, as StartModule's expected text shows, so this section is
        ' the profile's "Pricing" page, the page whose text CreateOptions and SaveOptions use.
        Dim sSection As String = sProfile & "Pricing"
        clCommon.SaveReg(sSection, "PricingRates", "Amounts")
        clCommon.SaveReg(sSection, "matrix_custom_list", "3")
        ' Letters A to F stand for levels 1 to 6, as in PrintMatrix's Chr(64 + iLevel). So B with
        ' break 3 is expected in _PricingMatrix(2, 3).
        clCommon.SaveReg(sSection, "PriceLevelBQtyBreak3", "7.5")
        ' An override key is the custom list entry's ID, then "_override_", then the cell name. 31
        ' is the ID the fixture gives "Zulu", so E5 lands in _CustomMatrix(31, 5, 5).
        clCommon.SaveReg(sSection, "31_override_PriceLevelEQtyBreak5", "9")
        clCommon.SaveReg(sSection, "31_override_PriceLevelAQtyBreak1", "2")
        Assert.True(modMYOBPricing.LoadOptions(_Host.Connection))
        Assert.Equal("Amounts", _PricingRates)
        Assert.Equal("3", _MatrixCustomListID)
        Assert.Equal(7.5, _PricingMatrix(2, 3))
        Assert.Equal(9.0, _CustomMatrix(31, 5, 5))
        Assert.Equal(2.0, _CustomMatrix(31, 1, 1))
    End Sub

    <Fact>
    Public Sub LoadOptions_MissingOverridesTakeGeneralCell_EntriesWithoutE5StayEmpty()
        Dim sSection As String = sProfile & "Pricing"
        clCommon.SaveReg(sSection, "matrix_custom_list", "3")
        clCommon.SaveReg(sSection, "PriceLevelDQtyBreak2", "3.25")
        clCommon.SaveReg(sSection, "PriceLevelCQtyBreak4", "6")
        clCommon.SaveReg(sSection, "31_override_PriceLevelEQtyBreak5", "9")
        clCommon.SaveReg(sSection, "31_override_PriceLevelCQtyBreak4", "not a number")
        clCommon.SaveReg(sSection, "30_override_PriceLevelAQtyBreak1", "5")
        Assert.True(modMYOBPricing.LoadOptions(_Host.Connection))
        ' The first bound is expected to be 40, the highest ID seeded in list 3 (30, 31, 40), and
        ' not the number of entries.
        Assert.Equal(40, UBound(_CustomMatrix, 1))
        ' Entry 31 has an E5 override, so its missing cell D2 is expected to take the general
        ' 3.25.
        Assert.Equal(3.25, _CustomMatrix(31, 4, 2))
        ' The override "not a number" is expected to give way to the general C4 value of 6.
        Assert.Equal(6.0, _CustomMatrix(31, 3, 4))
        ' Entry 30 has A1 but no E5, so it is expected to stay empty, the same test PrintOptions
        ' makes on cell (entry, 5, 5).
        Assert.Null(_CustomMatrix(30, 1, 1))
    End Sub

    <Fact>
    Public Sub LoadOptions_PositiveProfileSwitchesProfile()
        ' sProfile is module state that later tests read, so it is kept here and put back in
        ' Finally even when an assertion fails.
        Dim sKept As String = sProfile
        clCommon.SaveReg("Profiles\Profile7\Pricing", "PricingRates", "Profile 7 rates")
        Try
            ' A profile argument of 0 is expected to leave the profile alone; 7 is expected to
            ' switch to "Profiles\Profile7\" and read that profile's Pricing section.
            modMYOBPricing.LoadOptions(_Host.Connection, 0)
            Assert.Equal(sKept, sProfile)
            modMYOBPricing.LoadOptions(_Host.Connection, 7)
            Assert.Equal("Profiles\Profile7\", sProfile)
            Assert.Equal("Profile 7 rates", _PricingRates)
        Finally
            sProfile = sKept
        End Try
    End Sub

    ' Job 3: the options form shows the licence info; the refused licence keeps the request button.
    <Fact>
    Public Sub OptionsForm_ShowsLicenceInfo()
        Using frm As frmOptions = ShowOptions()
            ' The stub refuses every licence, so the customer and the expiry are expected to be
            ' empty. The machine label must equal the stub's hash of machine name, processor count
            ' and OS version, which is the same on every call on one machine.
            Assert.True(frm.LoadLicenceDetails())
            Assert.Equal("", frm.licence_customer_name.Text)
            Assert.Equal("", frm.licence_expiry_date.Text)
            Assert.Equal("1.0.0.0", frm.licence_version.Text)
            Assert.Equal(Color.Black, frm.licence_version.ForeColor)
            Assert.NotEqual("LICENCED", frm.licence_status.Text.ToUpper)
            Assert.Equal(New USDBTransfer.clsUnicartExtension().getHardwareID(), frm.licence_machine.Text)
            Assert.True(frm.btnRequestLicence.Visible)
        End Using
    End Sub

    <Theory>
    <InlineData("2.0.0.0", True)>
    <InlineData("1.1.0.0", True)>
    <InlineData("1.0.1.0", True)>
    <InlineData("1.0.0.1", True)>
    <InlineData("0.9.9.9", False)>
    Public Sub LoadLicenceDetails_ComparesEachVersionPart(ByVal sLatest As String, ByVal bNewer As Boolean)
        WithFeed(sLatest,
            Sub(frm)
                If bNewer Then
                    Assert.Equal("1.0.0.0 - There is a new version (" & sLatest & ") available", frm.licence_version.Text)
                    Assert.Equal(Color.Blue, frm.licence_version.ForeColor)
                Else
                    Assert.Equal("1.0.0.0", frm.licence_version.Text)
                    Assert.Equal(Color.Black, frm.licence_version.ForeColor)
                End If
            End Sub)
    End Sub

    ' Job 4: the host keeps the general options, and LoadOptions reads what it kept.
    <Fact>
    Public Sub HostBinding_KeepsGeneralOptionsForLoadOptions()
        ' Closing the form raises FormClosed, and SaveOptions writes each TextBox and ComboBox to
        ' the registry. The second ShowOptions reads those values back through CreateOptions.
        Using frm As frmOptions = ShowOptions()
            frm.PricingRates.SelectedItem = "Amounts"
            frm.RatesBasedOn.SelectedItem = "Retail Price"
            frm.rounding.SelectedIndex = 2
            frm.rounding_cents.Text = "5"
            frm.excluded_items.Text = "FREIGHT"
            ' The items of matrix_custom_list are plain strings, so ItemValue stores the text "2".
            ' LoadOptions is expected to report that same text.
            frm.matrix_custom_list.SelectedItem = "2"
            frm.PriceLevelCQtyBreak4.Text = "12.5"
            ' This Close must come before the end of the Using block, because the FormClosed
            ' handler is what saves the settings the rest of the test checks.
            frm.Close()
        End Using
        Using frm As frmOptions = ShowOptions()
            Assert.Equal("Amounts", frm.PricingRates.SelectedItem)
            Assert.Equal("2", frm.rounding.SelectedItem.value)
            Assert.Equal("5", frm.rounding_cents.Text)
            Assert.Equal("FREIGHT", frm.excluded_items.Text)
            Assert.Equal("12.5", frm.PriceLevelCQtyBreak4.Text)
        End Using
        Assert.True(modMYOBPricing.LoadOptions(_Host.Connection))
        Assert.Equal("Retail Price", _RatesBasedOn)
        Assert.Equal("2", _MatrixCustomListID)
        Assert.Equal(12.5, _PricingMatrix(3, 4))
    End Sub

    ' Job 5: only "Do Not Round" (value 0) hides the cents.
    <Fact>
    Public Sub Rounding_HidesCentsOnlyForValueZero()
        Using frm As frmOptions = ShowOptions()
            ' Every rounding item is tried in turn; the cents box and its label are expected to
            ' show for every value except "0".
            For Each oItem As USCommon.ComboItem In frm.rounding.Items
                frm.rounding.SelectedItem = oItem
                Assert.Equal(oItem.value <> "0", frm.rounding_cents.Visible)
                Assert.Equal(oItem.value <> "0", frm.labcents.Visible)
            Next
        End Using
    End Sub

    ' Job 6: ">" loads the chosen list's entries; "*None" queries nothing.
    <Fact>
    Public Sub LoadButton_FillsEntriesOfChosenList()
        ' Fetched entries are expected to come back sorted by text (Alpha, Mike, Zulu), not by ID
        ' or insertion order, with "**Default**" first and selected.
        Using frm As frmOptions = ShowOptions()
            frm.matrix_custom_list.SelectedItem = "*None"
            frm.btnLoad.PerformClick()
            Assert.Equal({"(please load a custom list)"}, ItemTexts(frm.matrix_custom_value))
            frm.matrix_custom_list.SelectedItem = "3"
            frm.btnLoad.PerformClick()
            Assert.Equal({"**Default**", "Alpha", "Mike", "Zulu"}, ItemTexts(frm.matrix_custom_value))
            Assert.Equal(0, frm.matrix_custom_value.SelectedIndex)
        End Using
    End Sub

    ' Job 7: an entry shows its overrides in the grid; "**Default**" brings back the boxes.
    <Fact>
    Public Sub ChoosingEntry_ShowsItsOverrides()
        ' Mike is ID 40. Grid rows are levels A to F and cells are breaks 1 to 5, each less one,
        ' so A1 is expected at (0, 0) and F5 at (5, 4).
        clCommon.SaveReg(sProfile & "Pricing", "40_override_PriceLevelAQtyBreak1", "4")
        clCommon.SaveReg(sProfile & "Pricing", "40_override_PriceLevelFQtyBreak5", "6")
        Using frm As frmOptions = ShowListThreeEntry("Mike")
            Assert.True(frm.dgvOverride.Visible)
            Assert.True(frm.btnSaveOverride.Visible)
            Assert.Equal(6, frm.dgvOverride.Rows.Count)
            Assert.Equal("Price Level F", frm.dgvOverride.Rows(5).HeaderCell.Value)
            Assert.Equal("4", frm.dgvOverride.Rows(0).Cells(0).Value)
            Assert.Equal("6", frm.dgvOverride.Rows(5).Cells(4).Value)
            frm.matrix_custom_value.SelectedIndex = 0
            Assert.False(frm.dgvOverride.Visible)
            Assert.False(frm.btnSaveOverride.Visible)
            Assert.True(frm.PriceLevelFQtyBreak5.Visible)
        End Using
    End Sub

    ' Job 8: Save Override writes grid cell n under QtyBreak n + 1 and reads the same keys back.
    <Fact>
    Public Sub SaveOverride_WritesEachCellUnderItsBreak()
        ' Row 1, cell 2 is level B, break 3. The loop then passes "Z" as the default for each of
        ' the 30 keys, so a missing key would return "Z" and fail; the save must write every cell,
        ' not only the changed one.
        Using frm As frmOptions = ShowListThreeEntry("Mike")
            frm.dgvOverride.Rows(1).Cells(2).Value = "8"
            Assert.Equal("Overrides Saved", ReadMessageBox(AddressOf frm.btnSaveOverride.PerformClick))
            Assert.Equal("8", clCommon.GetReg(sProfile & "Pricing", "40_override_PriceLevelBQtyBreak3", ""))
            For iLevel As Integer = 0 To 5
                For iBreak As Integer = 1 To 5
                    Assert.NotEqual("Z", clCommon.GetReg(sProfile & "Pricing", "40_override_PriceLevel" & Chr(65 + iLevel) & "QtyBreak" & iBreak, "Z"))
                Next
            Next
            ' Going to "**Default**" and back to Mike reloads the grid from the registry, so the
            ' saved 8 is read back and not just left in the grid.
            frm.matrix_custom_value.SelectedIndex = 0
            frm.matrix_custom_value.SelectedIndex = 2
            Assert.Equal("8", frm.dgvOverride.Rows(1).Cells(2).Value)

            ' With no rows, the save is expected to report failure and leave the form enabled.
            frm.dgvOverride.Rows.Clear()
            Assert.Equal("Unable to save overrides", ReadMessageBox(AddressOf frm.btnSaveOverride.PerformClick))
            Assert.True(frm.Enabled)
        End Using
    End Sub

    ' Job 9: with no mail client to launch, the request explains itself.
    <Fact>
    Public Sub RequestLicence_ReportsWhenNoMailClientStarts()
        Using frm As frmOptions = ShowOptions()
            frm.LoadLicenceDetails()
            Assert.StartsWith("Sorry, I was unable to launch your email client", ReadMessageBox(AddressOf frm.btnRequestLicence.PerformClick))
        End Using
    End Sub

    ' Job 10: the version label opens the update only when a newer version is listed. No browser
    ' can be launched here, so the attempt shows as Process.Start's failure.
    <Fact>
    Public Sub VersionLabel_OpensUpdateOnlyWhenNewer()
        ' OnClick is protected, so it is called through reflection. MethodInfo.Invoke wraps any
        ' exception in TargetInvocationException, and the Win32Exception inside it shows that
        ' Process.Start was tried.
        Dim oClick As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        WithFeed("1.0.0.0", Sub(frm) oClick.Invoke(frm.licence_version, {EventArgs.Empty}))
        WithFeed("1.2.0.0",
            Sub(frm)
                Dim ex As Exception = Assert.Throws(Of TargetInvocationException)(Sub() oClick.Invoke(frm.licence_version, {EventArgs.Empty}))
                Assert.IsType(Of Win32Exception)(ex.InnerException)
            End Sub)
    End Sub

    ' The module start in a new application domain: PROFILE_ID and sProfile as it leaves them.
    Function StartModule() As String
        ' The new domain copies this domain's setup, so the plug-in's assemblies load there with
        ' fresh module state. It is unloaded in Finally even if the callback throws.
        Dim oDomain As AppDomain = AppDomain.CreateDomain("start", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            oDomain.DoCallBack(AddressOf ReadProfile)
            Return oDomain.GetData("profile")
        Finally
            AppDomain.Unload(oDomain)
        End Try
    End Function

    ''' <summary>
    ''' Shared, so the callback needs no JobTests instance in the other domain. The result crosses
    ''' back as a string through SetData and GetData.
    ''' </summary>
    Shared Sub ReadProfile()
        AppDomain.CurrentDomain.SetData("profile", PROFILE_ID & " " & sProfile)
    End Sub

    ' Runs the check on a shown form whose licence details were loaded with an update feed that
    ' lists sLatest.
    Sub WithFeed(ByVal sLatest As String, ByVal aCheck As Action(Of frmOptions))
        Dim sFeed As String = Path.GetTempFileName()
        ' GetLatestVersion matches "category/product" without regard to case, so this one line
        ' lists sLatest for category "extensions" and product "myobpricingmatrix".
        File.WriteAllText(sFeed, "extensions/myobpricingmatrix=" & sLatest & vbLf)
        Environment.SetEnvironmentVariable("UPDATE_FEED", sFeed)
        Try
            Using frm As frmOptions = ShowOptions()
                Assert.True(frm.LoadLicenceDetails())
                aCheck(frm)
            End Using
        Finally
            ' The variable is process-wide, so it is cleared and the file deleted; later forms
            ' then read updates.txt beside the program again.
            Environment.SetEnvironmentVariable("UPDATE_FEED", Nothing)
            File.Delete(sFeed)
        End Try
    End Sub

    ' A shown form with custom list 3 loaded and the entry sName chosen.
    Function ShowListThreeEntry(ByVal sName As String) As frmOptions
        Dim frm As frmOptions = ShowOptions()
        frm.matrix_custom_list.SelectedItem = "3"
        frm.btnLoad.PerformClick()
        ' The entry is found by its displayed text; a name that is not in the list gives an index
        ' of -1.
        frm.matrix_custom_value.SelectedIndex = Array.IndexOf(ItemTexts(frm.matrix_custom_value), sName)
        Return frm
    End Function

    ''' <summary>
    ''' A ComboItem's ToString is its name, and a string item is its own text.
    ''' </summary>
    Function ItemTexts(ByVal oCombo As ComboBox) As String()
        Return oCombo.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray
    End Function
End Class
