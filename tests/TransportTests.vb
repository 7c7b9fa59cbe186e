Imports elneTec
Imports elneTec.My

''' <summary>Feeding, transport and fleet (J96-J118).</summary>
Public Class TransportTests

    Private Shared ReadOnly Property Main As frmMainForm
        Get
            Return MyProject.Forms.frmMainForm
        End Get
    End Property

    ''' <summary>Adds one record through a System Setup list (ListEditRecords and its editor E), first trying it empty.</summary>
    Private Shared Sub AddInList(Of E As BaseCodeForm)(ByVal menu As ToolStripMenuItem, ByVal name As String)
        ' The editor's handler is nested in the list's handler and set up before ActAdd, so the
        ' editor opening from that click is the one that gets filled in. The list is closed
        ' afterwards, so the menu click below returns with both forms done.
        OnForm(Of ListEditRecords)(Sub(f)
                                       OnForm(Of E)(Sub(t)
                                                        ' A row count of one gives the editor a single name
                                                        ' box, which is why the first TextBox found is the
                                                        ' one filled. The test for residential areas shows a
                                                        ' count of two giving two boxes.
                                                        CType(t.Controls.Find("NumericUpDown1", True)(0), NumericUpDown).Value = 1
                                                        ' The save button is looked up by its item key on
                                                        ' the first ToolStrip of the editor. First() throws
                                                        ' if the editor has no ToolStrip.
                                                        Dim save As ToolStripButton = CType(t.Controls.OfType(Of ToolStrip)().First().Items("stbSave"), ToolStripButton)
                                                        ' The first save runs with the name box still empty,
                                                        ' so the editor's "Please supply ..." message is
                                                        ' raised. The tests assert that message and also
                                                        ' that only one row was added.
                                                        save.PerformClick()
                                                        t.Controls.OfType(Of TextBox)().First().Text = name
                                                        save.PerformClick()
                                                        ' Closed only when still shown, because a save can
                                                        ' already have closed the editor. A save with no
                                                        ' rows asked for does this in the residential area
                                                        ' test.
                                                        If t.Visible Then t.Close()
                                                    End Sub)
                                       f.ActAdd.PerformClick()
                                       f.ActClose.PerformClick()
                                   End Sub)
        ' The handlers above are set up before this click, so they are ready when it opens the
        ' list. The whole add sequence runs as part of this call.
        menu.PerformClick()
    End Sub

    ''' <summary>A control of a form, by name.</summary>
    Private Shared Function Ctl(Of C As Control)(ByVal f As Form, ByVal name As String) As C
        ' Find searches nested containers too, because searchAllChildren is True, and the first
        ' match is taken. An unknown name throws IndexOutOfRangeException, and a control of
        ' another type throws InvalidCastException.
        Return CType(f.Controls.Find(name, True)(0), C)
    End Function

    ''' <summary>A make and a bus of it, as J114 and J115 keep them.</summary>
    Private Shared Sub NewBus(ByVal make As String, ByVal regNo As String)
        ' The make goes in first, so the next insert can take its id by matching the name.
        Query("INSERT INTO tblVehicleMake (make) VALUES (@p0)", make)
        ' Model, registration and bus name all get the same value. This is why later tests expect
        ' a vehicle's model column to read its registration, e.g. "GR 116-J". If two makes share a
        ' name, one vehicle row is inserted for each of them.
        Query("INSERT INTO tblVehicles (make,model,regno,busname,active) SELECT id,@p1,@p1,@p1,'Yes' FROM tblVehicleMake WHERE make=@p0", make, regNo)
    End Sub

    ''' <summary>A pupil of a new class, with the details billing counts pupils by.</summary>
    Private Shared Sub NewStudent(ByVal id As String, ByVal className As String)
        ' Each test uses a class name of its own, because the pupil insert below selects by name.
        ' A repeated name would insert one pupil per matching CLASS row.
        Query("INSERT INTO CLASS (ClassName,ISSHOW) VALUES (@p0,'Yes')", className)
        ' The id is used again as the last name. The coded fields sex, ResidenceType, Nationality
        ' and house are all set to 1.
        Query("INSERT INTO Student (student_ID,firstname,middlenames,lastname,class,sex,ResidenceType,Nationality,house) SELECT @p0,'Ama','',@p0,ClassID,1,1,1,1 FROM CLASS WHERE ClassName=@p1", id, className)
    End Sub

    ''' <summary>Picks a vehicle on an entry form: its make, then the first model and registration.</summary>
    Private Shared Sub FillVehicle(ByVal f As Form, ByVal make As String)
        Dim cbo As ComboBox = Ctl(Of ComboBox)(f, "cboMake")
        ' FindStringExact returns -1 for a make that is not listed, and that leaves the combo with
        ' no selection.
        cbo.SelectedIndex = cbo.FindStringExact(make)
        ' Index 0 is the right vehicle only when the make has one model and one registration, as
        ' NewBus makes. The fuel test has two models, so it picks the model by name instead.
        Ctl(Of ComboBox)(f, "cboModel").SelectedIndex = 0
        Ctl(Of ComboBox)(f, "cboRegNo").SelectedIndex = 0
    End Sub

    ''' <summary>Types a value into a grid cell; False when the form refused it.</summary>
    Private Shared Function Typed(ByVal g As DataGridView, ByVal cell As DataGridViewCell, ByVal value As String) As Boolean
        ' The cell is made current first, because BeginEdit and EditingControl act on the current
        ' cell.
        g.CurrentCell = cell
        ' BeginEdit(True) selects the cell's existing text, so the text set next replaces it.
        g.BeginEdit(True)
        g.EditingControl.Text = value
        ' EndEdit returns False when the form's validation cancels the edit. In the weekly feeding
        ' test, 30 typed against a 25 weekly fee comes back False.
        If g.EndEdit() Then Return True
        ' A refused value is cancelled back to the old one, and the second EndEdit leaves edit
        ' mode, so the grid is free for the next Typed call.
        g.CancelEdit()
        g.EndEdit()
        Return False
    End Function

    ''' <summary>Lists the current term's fees in a fee set-up's Find panel: the year picked, then the term's button.</summary>
    Private Shared Sub FindFees(ByVal f As Form)
        Dim year As ComboBox = Ctl(Of ComboBox)(f, "cboFindAcademicYear")
        ' The year is matched exactly against General.CurrentAcademicYear. If that year is not
        ' listed, the index is -1 and nothing is selected.
        year.SelectedIndex = year.FindStringExact(General.CurrentAcademicYear)
        ' Array.IndexOf turns the term name into a position that picks the matching radio button.
        ' For example, "SECOND TERM" gives 1, which is rdoSecond. A term outside these three gives
        ' -1 and the array index throws.
        Ctl(Of RadioButton)(f, {"rdoFirst", "rdoSecond", "rdoThird"}(Array.IndexOf({"FIRST TERM", "SECOND TERM", "THIRD TERM"}, General.CurrentTerm))).Checked = True
    End Sub

    ''' <summary>Clicks a day cell as a user does, confirming each date the form asks for; how many times it asked.</summary>
    Private Shared Function DatesAsked(ByVal g As DataGridView, ByVal cell As DataGridViewCell) As Integer
        ' asked and open are shared with the dialog handlers below. open stays True only while the
        ' cell click runs.
        Dim asked As Integer, open As Boolean = True
        ' Two handlers are set up, so up to two confirm-date dialogs raised by one click can be
        ' answered and counted. The tests all expect exactly one.
        For i As Integer = 1 To 2
            OnDialog(Function(d)
                         ' Once open is False, a handler that was not used answers False for any
                         ' dialog, so it cannot confirm dates for a later click.
                         If Not open OrElse Not TypeOf d Is frmConfirmDate Then Return False
                         asked += 1
                         ' Confirming with OK lets the cell click go on with the date the dialog
                         ' offers.
                         CType(d, frmConfirmDate).btnOK.PerformClick()
                         Return True
                     End Function)
        Next
        g.CurrentCell = cell
        ' The grid's OnCellClick is raised with this cell's column and row, following the path a
        ' mouse click takes, instead of only setting the current cell.
        ClickOn(g, "OnCellClick", New DataGridViewCellEventArgs(cell.ColumnIndex, cell.RowIndex))
        ' Closed right after the click, so only dialogs raised during it are counted.
        open = False
        Return asked
    End Function

    ''' <summary>Picks the class and its first pupil on a weekly fee or ledger screen.</summary>
    Private Shared Sub PickPupil(ByVal f As Form, ByVal combo As String, ByVal className As String)
        Dim cbo As ComboBox = Ctl(Of ComboBox)(f, combo)
        ' The class is matched exactly. Items(0) below throws if the class has no pupils listed.
        cbo.SelectedIndex = cbo.FindStringExact(className)
        Dim list As ListView = Ctl(Of ListView)(f, "lsbStudent")
        list.Items(0).Selected = True
        ' After the first pupil is selected, the list is clicked, so the screen takes the pick the
        ' way it would from a user.
        ClickOn(list)
    End Sub

    ''' <summary>The next print dialog is confirmed or cancelled and the preview closed; True if one was shown.</summary>
    Private Shared Function PrintPreviewed(ByVal print As Button, ByVal ok As Boolean) As Boolean
        Dim shown As Boolean
        ' The first handler is for the print dialog. It is matched by type name and title because
        ' its type is not referenced here.
        OnDialog(Function(d)
                     If d.GetType().Name <> "DialogForm" OrElse d.Text <> "Print" Then Return False
                     ' The result is queued with BeginInvoke, so it is set from the dialog's own
                     ' message loop after the handler returns. OK lets printing go on, and Cancel
                     ' stops it.
                     d.BeginInvoke(Sub() d.DialogResult = If(ok, DialogResult.OK, DialogResult.Cancel))
                     Return True
                 End Function)
        ' The second handler records whether a print preview appeared and then closes it.
        OnDialog(Function(d)
                     If Not TypeOf d Is PrintPreviewDialog Then Return False
                     shown = True
                     ' The close is queued for the same reason, so the preview is closed only once
                     ' it is running.
                     d.BeginInvoke(Sub() d.Close())
                     Return True
                 End Function)
        Click(print)
        ' With ok False, the statement test expects False, meaning a cancelled print dialog leads
        ' to no preview.
        Return shown
    End Function

    <Fact>
    Public Sub J96_J113_WeeksAndResidentialAreasAreAdded()
        Run(Sub()
                AccountsTests.Ready()
                ' AddInList saves twice: once with the name empty, then with "Wk J96". Finding
                ' exactly one row shows the empty save added nothing.
                AddInList(Of frmWeeks)(Main.mnuFeedingWeeks, "Wk J96")
                Assert.Contains("Please supply Week Name", Messages)
                Assert.Equal(1, Query("SELECT * FROM tblWeeks WHERE WeekName='Wk J96'").Rows.Count)
                AddInList(Of frmResidentialArea)(Main.ResidentialAreaToolStripMenuItem, "Area J113")
                Assert.Contains("Please supply Residential Area", Messages)
                Assert.Equal(1, Query("SELECT * FROM tblResidentialArea WHERE AreaName='Area J113'").Rows.Count)
                ' Editing follows the same nesting as adding. The list handler picks the record,
                ' then ActEdit opens the edit form, whose handler renames and saves it.
                OnForm(Of ListEditRecords)(Sub(f)
                                               ' The record is selected before ActEdit, so the edit
                                               ' form opens on "Area J113" and not on whichever row
                                               ' was selected before.
                                               f.RecordsList.SelectedIndex = f.RecordsList.FindStringExact("Area J113")
                                               OnForm(Of frmEditResidentialArea)(Sub(d)
                                                                                     d.txtName.Text = "Zone J113"
                                                                                     d.btnSave.PerformClick()
                                                                                 End Sub)
                                               f.ActEdit.PerformClick()
                                               f.ActClose.PerformClick()
                                           End Sub)
                ' This menu click opens the list, and the handlers set up above run from it.
                Main.ResidentialAreaToolStripMenuItem.PerformClick()
                ' Finding the new name shows the rename was written to the existing row.
                Assert.Equal(1, Query("SELECT * FROM tblResidentialArea WHERE AreaName='Zone J113'").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J113_AreasSavedWithNoRowsOrTypedTwoAtOnce()
        Run(Sub()
                AccountsTests.Ready()
                OnForm(Of ListEditRecords)(Sub(f)
                                               OnForm(Of frmResidentialArea)(Sub(t)
                                                                                 ' Save with no rows asked for closes the form, adding nothing.
                                                                                 Click(t.btnSave)
                                                                                 Assert.False(t.Visible)
                                                                             End Sub)
                                               ' This ActAdd opens the first editor. The second
                                               ' handler is set up only after it, so the next
                                               ' ActAdd's editor is the one handled below.
                                               f.ActAdd.PerformClick()
                                               OnForm(Of frmResidentialArea)(Sub(t)
                                                                                 t.NumericUpDown1.Value = 2
                                                                                 Dim boxes = t.Controls.OfType(Of TextBox)().ToList()
                                                                                 ' The first box stands below the count, the second below it.
                                                                                 Assert.True(boxes(0).Top >= t.GroupBox1.Bottom, "first box over the count")
                                                                                 ' The second box sits exactly 25 pixels below the
                                                                                 ' first. For example, a first box at Top 60 puts the
                                                                                 ' second at 85.
                                                                                 Assert.Equal(boxes(0).Top + 25, boxes(1).Top)
                                                                                 boxes(0).Text = "Area J113a"
                                                                                 boxes(1).Text = "Area J113b"
                                                                                 ' One save with two boxes filled should add both
                                                                                 ' names.
                                                                                 Click(t.btnSave)
                                                                             End Sub)
                                               f.ActAdd.PerformClick()
                                               f.ActClose.PerformClick()
                                           End Sub)
                Main.ResidentialAreaToolStripMenuItem.PerformClick()
                ' The count of 2 shows both rows were saved by the single save. The earlier empty
                ' save added none.
                Assert.Equal(2, Query("SELECT * FROM tblResidentialArea WHERE AreaName IN ('Area J113a','Area J113b')").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J114_J115_VehicleMakeAndVehicleAreAdded()
        Run(Sub()
                AccountsTests.Ready()
                AddInList(Of frmAddVehicleMake)(Main.mnuVehicleMake, "Make J114")
                ' The empty first save inside AddInList raises this message.
                Assert.Contains("Please supply Vehicle Make", Messages)
                OnForm(Of ListEditRecords)(Sub(f)
                                               ' The new make is selected by its exact name, so the
                                               ' edit applies to it.
                                               f.RecordsList.SelectedIndex = f.RecordsList.FindStringExact("Make J114")
                                               OnForm(Of frmEditVehicleMake)(Sub(d)
                                                                                 d.txtName.Text = "Toyota J114"
                                                                                 d.btnSave.PerformClick()
                                                                             End Sub)
                                               f.ActEdit.PerformClick()
                                               f.ActClose.PerformClick()
                                           End Sub)
                Main.mnuVehicleMake.PerformClick()
                ' Only the renamed make is counted, showing the edit kept one row under the new
                ' name.
                Assert.Equal(1, Query("SELECT * FROM tblVehicleMake WHERE make='Toyota J114'").Rows.Count)
                Main.mnuVehicles.PerformClick()
                ' The default form instances are used, so these names refer to the forms the
                ' clicks opened.
                Dim list As frmDisplayVehicles = MyProject.Forms.frmDisplayVehicles
                list.btnAdd.PerformClick()
                Dim v As frmAddVehicle = MyProject.Forms.frmAddVehicle
                ' Saving before a make is picked is refused with a message.
                v.btnSave.PerformClick()
                Assert.Contains("Select vehicle make", Messages)
                ' The renamed make must be in the combo, which shows the add form reads current
                ' makes.
                v.cboMake.SelectedIndex = v.cboMake.FindStringExact("Toyota J114")
                v.txtModel.Text = "Hiace"
                v.txtRegNo.Text = "GR 115-J"
                v.btnSave.PerformClick()
                Assert.Contains("Save Successful", Messages)
                v.Close()
                list.btnShow.PerformClick()
                ' Column 3 of the vehicle list holds the registration number.
                Assert.Contains(list.dgvDisplay.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(3).Value) = "GR 115-J")
                list.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J116_J117_MileageAndDowntimeAreLogged()
        Run(Sub()
                AccountsTests.Ready()
                NewBus("Make J116", "GR 116-J")
                Main.mnuMileage.PerformClick()
                MyProject.Forms.frmDisplayMileage.btnAdd.PerformClick()
                ' btnAdd on the mileage list opened this default instance, which is filled below.
                Dim m As frmmileage = MyProject.Forms.frmmileage
                FillVehicle(m, "Make J116")
                ' Typed key by key into the box (Mono takes its first change for the program's own).
                For i As Integer = 1 To 5
                    ' The text grows "1", "15", "152", "1520", "15200", one prefix per pass.
                    ' Single() throws unless the NumericUpDown holds exactly one TextBox.
                    Ctl(Of NumericUpDown)(m, "nudMileage").Controls.OfType(Of TextBox)().Single().Text = "15200".Substring(0, i)
                Next
                Click(Ctl(Of Button)(m, "btnSave"))
                m.Close()
                ' The stored mileage must be the full 15200, not an earlier prefix.
                Assert.Equal(15200, CInt(Query("SELECT mileage FROM tblMileage WHERE regno='GR 116-J'").Rows(0)(0)))
                ' NewBus sets model and registration to the same value, so the model column reads
                ' the registration here.
                Assert.Equal("GR 116-J", Query("SELECT model FROM tblMileage WHERE regno='GR 116-J'").Rows(0)(0))
                MyProject.Forms.frmDisplayMileage.Close()
                Main.mnuDowntime.PerformClick()
                MyProject.Forms.frmDisplayDownTime.btnAdd.PerformClick()
                Dim d As frmDownTime = MyProject.Forms.frmDownTime
                FillVehicle(d, "Make J116")
                ' Downtime is saved with only the vehicle picked. Every other field keeps the
                ' form's defaults.
                Ctl(Of Button)(d, "btnSave").PerformClick()
                d.Close()
                ' Exactly one row shows the save was written once.
                Assert.Equal(1, Query("SELECT * FROM tblDownTime WHERE regno='GR 116-J'").Rows.Count)
                Assert.Equal("GR 116-J", Query("SELECT model FROM tblDownTime WHERE regno='GR 116-J'").Rows(0)(0))
                MyProject.Forms.frmDisplayDownTime.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J118_InsuranceAndFleetListsShowTheirRecords()
        Run(Sub()
                AccountsTests.Ready()
                NewBus("Make J118", "GR 118-J")
                Main.mnuInsurance.PerformClick()
                Dim list As frmdisplayDLVA = MyProject.Forms.frmdisplayDLVA
                list.btnAdd.PerformClick()
                Dim f As frmDVLA = MyProject.Forms.frmDVLA
                ' The first save has no vehicle and must be refused with the form's message.
                Ctl(Of Button)(f, "btnSave").PerformClick()
                Assert.Contains("Select vechile make", Messages)
                FillVehicle(f, "Make J118")
                ' The second save, with the vehicle filled in, is expected to add one record.
                Ctl(Of Button)(f, "btnSave").PerformClick()
                f.Close()
                Assert.Equal(1, Query("SELECT * FROM tblInsuranceDVLA WHERE regno='GR 118-J'").Rows.Count)
                Assert.Equal("GR 118-J", Query("SELECT model FROM tblInsuranceDVLA WHERE regno='GR 118-J'").Rows(0)(0))
                ' Make, model and registration are picked in the same order the combos are filled.
                ' Row 0, column 3 of the filtered grid is expected to show the saved registration.
                list.cboMake.SelectedIndex = list.cboMake.FindStringExact("Make J118")
                list.cboModel.SelectedIndex = 0
                list.cboRegNo.SelectedIndex = 0
                Assert.Equal("GR 118-J", list.dgvDisplay.Rows(0).Cells(3).Value)
                list.Close()
                ' The maintenance row is written directly with a cost of 50 and no model. Its make
                ' is the make id copied from tblVehicles.
                Query("INSERT INTO tblMaintenance (make,regno,maintdate,cost) SELECT make,regno,@p0,50 FROM tblVehicles WHERE regno='GR 118-J'", Today)
                ' The fuel row, 10 gallons costing 70, is also written directly, so the fuel list
                ' and the running cost screen have a record to show.
                Query("INSERT INTO tblFuelAllocation (make,regno,datereceived,gallons,cost) SELECT make,regno,@p0,10,70 FROM tblVehicles WHERE regno='GR 118-J'", Today)
                Main.mnuVehicleMaint.PerformClick()
                MyProject.Forms.frmDisplayMaintenance.btnAdd.PerformClick()
                Dim m As frmMaintenance = MyProject.Forms.frmMaintenance
                FillVehicle(m, "Make J118")
                ' Saving through the form adds a second maintenance row, this time with a model.
                Ctl(Of Button)(m, "btnSave").PerformClick()
                m.Close()
                ' Filtering on model IS NOT NULL skips the directly inserted row and reads the row
                ' the form saved.
                Assert.Equal("GR 118-J", Query("SELECT model FROM tblMaintenance WHERE regno='GR 118-J' AND model IS NOT NULL").Rows(0)(0))
                MyProject.Forms.frmDisplayMaintenance.btnShow.PerformClick()
                ' A row with the registration in column 3 and 50 in column 5 is the directly
                ' inserted record, with its cost.
                Assert.Contains(MyProject.Forms.frmDisplayMaintenance.dgvDisplay.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(3).Value) = "GR 118-J" AndAlso CDec(r.Cells(5).Value) = 50D)
                MyProject.Forms.frmDisplayMaintenance.Close()
                Main.mnuFuelAllocation.PerformClick()
                MyProject.Forms.frmDisplayFuelAllocation.btnShow.PerformClick()
                Assert.Contains(MyProject.Forms.frmDisplayFuelAllocation.dgvDisplay.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(3).Value) = "GR 118-J")
                MyProject.Forms.frmDisplayFuelAllocation.Close()
                Main.mnuRunningCost.PerformClick()
                Dim cost As frmBusRunningCost = MyProject.Forms.frmBusRunningCost
                cost.btnShow.PerformClick()
                ' Any cell is searched, because the running cost grid's layout is not tied to a
                ' column here.
                Assert.Contains(cost.dgvDisplay.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) CStr(c.Value) = "GR 118-J"))
                cost.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J118_AnEditedFuelAllocationKeepsItsVehicle()
        Run(Sub()
                AccountsTests.Ready()
                ' A make with two models; the allocation is for the second one.
                NewBus("Make J118F", "GR 118-A")
                ' A second vehicle of the same make is added with its own model and registration.
                ' This gives the make two models, as the comment above says.
                Query("INSERT INTO tblVehicles (make,model,regno,busname,active) SELECT id,'GR 118-B','GR 118-B','GR 118-B','Yes' FROM tblVehicleMake WHERE make='Make J118F'")
                Main.mnuFuelAllocation.PerformClick()
                Dim list As frmDisplayFuelAllocation = MyProject.Forms.frmDisplayFuelAllocation
                list.btnAdd.PerformClick()
                Dim f As frmfuelallocation = MyProject.Forms.frmfuelallocation
                Ctl(Of ComboBox)(f, "cboMake").SelectedIndex = Ctl(Of ComboBox)(f, "cboMake").FindStringExact("Make J118F")
                ' The model is picked by name, because index 0 could be either model.
                Ctl(Of ComboBox)(f, "cboModel").SelectedIndex = Ctl(Of ComboBox)(f, "cboModel").FindStringExact("GR 118-B")
                ' Once the model is chosen, index 0 is its only registration.
                Ctl(Of ComboBox)(f, "cboRegNo").SelectedIndex = 0
                Ctl(Of Button)(f, "btnSave").PerformClick()
                f.Close()
                list.btnShow.PerformClick()
                ' The saved allocation is found by the colReg column name, and its id is kept to
                ' read the stored row afterwards.
                Dim row As DataGridViewRow = list.dgvDisplay.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("colReg").Value) = "GR 118-B")
                Dim id As Integer = CInt(row.Cells("colID").Value)
                ' Opened for editing and saved unchanged, it still shows and names its vehicle.
                Dim model As String = Nothing
                ' The handler saves the edit form unchanged and records the model it showed on
                ' opening.
                OnForm(Of frmfuelallocation)(Sub(e)
                                                 model = Ctl(Of ComboBox)(e, "cboModel").Text
                                                 Ctl(Of Button)(e, "btnSave").PerformClick()
                                                 e.Close()
                                             End Sub)
                ' Clicking the colEdit cell of the saved row opens the edit form, which the
                ' handler above deals with.
                ClickOn(list.dgvDisplay, "OnCellContentClick", New DataGridViewCellEventArgs(list.dgvDisplay.Columns("colEdit").Index, row.Index))
                ' The edit form must show the second model, "GR 118-B", and not the make's first
                ' one.
                Assert.Equal("GR 118-B", model)
                Assert.Equal("GR 118-B", CStr(Query("SELECT regno FROM tblFuelAllocation WHERE id=@p0", id).Rows(0)(0)))
                ' After the unchanged save, both regno and model of the same id must still name
                ' the second vehicle.
                Assert.Equal("GR 118-B", CStr(Query("SELECT model FROM tblFuelAllocation WHERE id=@p0", id).Rows(0)(0)))
                list.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J97_J110_WeeklyFeedingAndTransportFeesAreSetUp()
        Run(Sub()
                AccountsTests.Ready()
                ' Week, class and area are inserted directly, so the set-up screens have items to
                ' tick.
                Query("INSERT INTO tblWeeks (WeekName) VALUES ('Wk J97')")
                Query("INSERT INTO CLASS (ClassName,ISSHOW) VALUES ('Class J97','Yes')")
                Query("INSERT INTO tblResidentialArea (AreaName) VALUES ('Area J110')")
                Main.mnuFeedingFeeSetupWeekly.PerformClick()
                Dim f As frmFeedingFeeSetup = MyProject.Forms.frmFeedingFeeSetup
                ' Saving with nothing ticked is refused.
                f.btnSave.PerformClick()
                Assert.Contains("Tick at least one week and one class", Messages)
                f.clbWeeks.SetItemChecked(f.clbWeeks.FindStringExact("Wk J97"), True)
                f.clbClass.SetItemChecked(f.clbClass.FindStringExact("Class J97"), True)
                f.nudAmount.Value = 20
                f.btnSave.PerformClick()
                ' The class name is matched with LIKE, because the stored value can carry other
                ' text around the name.
                Assert.Equal(20D, CDec(Query("SELECT Amt FROM tblFeedingFeeSetup WHERE WeekName='Wk J97' AND ClassName LIKE '%Class J97%'").Rows(0)(0)))
                f.Close()
                Main.TransportFeeSetupToolStripMenuItem.PerformClick()
                Dim t As frmTransportFeeSetup = MyProject.Forms.frmTransportFeeSetup
                t.clbWeeks.SetItemChecked(t.clbWeeks.FindStringExact("Wk J97"), True)
                t.clbArea.SetItemChecked(t.clbArea.FindStringExact("Area J110"), True)
                ' A week and an area are ticked but the amount is still zero. Saving is refused.
                t.btnSave.PerformClick()
                Assert.Contains("Enter the amount for a week", Messages)
                t.nudAmount.Value = 15
                t.btnSave.PerformClick()
                Assert.Equal(15D, CDec(Query("SELECT Amt FROM tblTransportationFeeSetupBK WHERE WeekName='Wk J97' AND LocationName='Area J110'").Rows(0)(0)))
                ' The current cell is placed on the row whose column 1 names the area, so the
                ' delete acts on it.
                t.dgvSetup.CurrentCell = t.dgvSetup.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "Area J110").Cells(0)
                ' Yes is set before the click, so the question the delete raises gets that answer.
                Answer(DialogResult.Yes)
                t.btnDelete.PerformClick()
                ' No row for the area must remain after the delete.
                Assert.Equal(0, Query("SELECT * FROM tblTransportationFeeSetupBK WHERE LocationName='Area J110'").Rows.Count)
                t.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J103_J112_CollectionReportsShowTheirOwnFee()
        Run(Sub()
                AccountsTests.Ready()
                ' A termly feeding payment and a transport payment of today are inserted. Each has
                ' its own payer, so each report can be checked to hold only its own fee.
                Query("INSERT INTO tblFeedingFeesPaid (itemname,unitprice,PaymentDate,StudentID,receivedfrom) VALUES ('Feeding',30,@p0,'S103','Feeder J103')", Today)
                Query("INSERT INTO tblTransportfeesPaid (itemname,unitprice,PaymentDate,StudentID,receivedfrom) VALUES ('Bus',40,@p0,'S112','Rider J112')", Today)
                ' A weekly feeding payment is also added, for the weekly report further down.
                Query("INSERT INTO tblFeedingFeePaid (FeeAmt,StudentName,PaidDate,Narration) VALUES (31,'Weekly J103',@p0,'Feeding Fee')", Today)
                ' Column 3 of these report grids holds the payer, so this gives each grid's payer
                ' names.
                Dim names = Function(g As DataGridView) g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)).ToList()
                Main.munFeedingTermly.PerformClick()
                Dim f As frmReportFeedingFeeTermly = MyProject.Forms.frmReportFeedingFeeTermly
                ' The start date is set to yesterday so today's payments fall in the range.
                f.dtpStartDate.Value = Today.AddDays(-1)
                f.btnSearch.PerformClick()
                Assert.Equal("Feeding Fee Report", f.Text)
                Assert.Contains("Feeder J103", names(f.dgvGeneralLedger))
                ' The transport payer must not show in the feeding report.
                Assert.DoesNotContain("Rider J112", names(f.dgvGeneralLedger))
                Click(f.btnPrint)
                Dim report As Microsoft.Reporting.WinForms.LocalReport = MyProject.Forms.ReportBuiltinViewer.ReportContent.LocalReport
                ' The report is checked by its embedded resource name.
                Assert.Equal("elneTec.ReportFeedingFeeReceived.rdlc", report.ReportEmbeddedResource)
                ' The StartDate parameter must carry the date picked, in short date form.
                Assert.Equal(Today.AddDays(-1).ToShortDateString(), report.Parameters.First(Function(p) p.Name = "StartDate").Values(0))
                Assert.Contains("Feeder J103", CType(report.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("receivedfrom").ToString()))
                MyProject.Forms.ReportBuiltinViewer.Close()
                f.Close()
                Main.munTransportTermly.PerformClick()
                ' The closed form is taken again from My.Forms for the transport menu. The same
                ' form class serves both reports, and its title tells them apart.
                f = MyProject.Forms.frmReportFeedingFeeTermly
                f.dtpStartDate.Value = Today.AddDays(-1)
                f.btnSearch.PerformClick()
                Assert.Equal("Transportation Fee Report", f.Text)
                Assert.Contains("Rider J112", names(f.dgvGeneralLedger))
                f.Close()
                Main.mnuFeedingWeekly.PerformClick()
                Dim w As frmReportFeedingFee = MyProject.Forms.frmReportFeedingFee
                w.dtpStartDate.Value = Today.AddDays(-1)
                w.btnSearch.PerformClick()
                Assert.Contains(w.dgvGeneralLedger.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) CStr(c.Value) = "Weekly J103"))
                ' The printed text from the weekly report's preview must begin with its title.
                Assert.StartsWith("Feeding Fee Report", ReportsTests.PrintedFromPreview(w.btnPrint, "Weekly J103").Trim())
                w.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J104_BusIsGivenItsPickUpLocations()
        Run(Sub()
                AccountsTests.Ready()
                NewBus("Make J104", "GR 104-J")
                Query("INSERT INTO tblResidentialArea (AreaName) VALUES ('Area J104')")
                OnForm(Of frmBusLocation)(Sub(f)
                                              ' FindString matches the start of an item, so the
                                              ' bus entry is found by its registration at the
                                              ' front.
                                              f.cboBus.SelectedIndex = f.cboBus.FindString("GR 104-J")
                                              f.clbLocation.SetItemChecked(f.clbLocation.FindStringExact("Area J104"), True)
                                              f.btnSave.PerformClick()
                                              f.Close()
                                          End Sub)
                ' The menu click opens frmBusLocation, and the handler above fills and saves it.
                Main.mnuLocationBus.PerformClick()
                Assert.Contains("Locations has been added to the database", Messages)
                ' The join checks that the saved row links this bus's id to this area's id.
                Assert.Equal(1, Query("SELECT * FROM tblBusLocation b JOIN tblVehicles v ON v.id=b.bus JOIN tblResidentialArea a ON a.id=b.location WHERE v.regno='GR 104-J' AND a.AreaName='Area J104'").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J105_StudentIsPutOnABusWithJourneyAndLocation()
        Run(Sub()
                AccountsTests.Ready()
                NewBus("Make J105", "GR 105-J")
                Query("INSERT INTO tblResidentialArea (AreaName) VALUES ('Area J105')")
                ' The bus is linked to the area directly, so the student screen can offer that
                ' location.
                Query("INSERT INTO tblBusLocation (bus,location) SELECT v.id,a.id FROM tblVehicles v, tblResidentialArea a WHERE v.regno='GR 105-J' AND a.AreaName='Area J105'")
                NewStudent("S105", "Class J105")
                Main.mnuStudentBus.PerformClick()
                Dim f As frmBusStudents = MyProject.Forms.frmBusStudents
                f.cboClass.SelectedIndex = f.cboClass.FindStringExact("Class J105")
                f.lvwStudents.Items(0).Selected = True
                ' Adding before a bus is picked is refused.
                f.btnAddOne.PerformClick()
                Assert.Contains("Please select Bus", Messages)
                f.cboBus.SelectedIndex = f.cboBus.FindString("GR 105-J")
                ' The journey type dialog handler is set up before the add that raises it. Index 0
                ' gives "One Way", as asserted below.
                OnForm(Of frmJourneyType)(Sub(j)
                                              j.cboJourneyType.SelectedIndex = 0
                                              j.btnOK.PerformClick()
                                          End Sub)
                f.btnAddOne.PerformClick()
                f.btnSave.PerformClick()
                Dim row As DataRow = Query("SELECT trip,location FROM tblStudentBus WHERE studentid='S105'").Rows(0)
                ' The trip comes from the journey dialog, and the location comes from the bus's
                ' linked area.
                Assert.Equal("One Way", row("trip"))
                Assert.Equal("Area J105", row("location"))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J106_BusFeeIsSetUpAndBilledToItsRiders()
        Run(Sub()
                AccountsTests.Ready()
                NewBus("Make J106", "GR 106-J")
                Query("INSERT INTO tblResidentialArea (AreaName) VALUES ('Area J106')")
                Query("INSERT INTO tblBusLocation (bus,location) SELECT v.id,a.id FROM tblVehicles v, tblResidentialArea a WHERE v.regno='GR 106-J' AND a.AreaName='Area J106'")
                ' A rider is put on the bus directly with a round trip to the area, so billing has
                ' a pupil to charge.
                Query("INSERT INTO tblStudentBus (bus,studentid,locationid,location,trip) SELECT v.id,'S106',a.id,'Area J106','Round Trip' FROM tblVehicles v, tblResidentialArea a WHERE v.regno='GR 106-J' AND a.AreaName='Area J106'")
                Main.mnuBusFeeSetup.PerformClick()
                Dim f As frmBusFeeSetup = MyProject.Forms.frmBusFeeSetup
                f.cboBus.SelectedIndex = f.cboBus.FindString("GR 106-J")
                ' Index 0 is the bus's only linked location, "Area J106".
                f.clbLocation.SetItemChecked(0, True)
                ' Saving without an amount is refused. The message is matched exactly as the form
                ' shows it.
                f.stbSave.PerformClick()
                Assert.Contains("Please supply  Fee Amount", Messages)
                f.rtbAmount.Text = "60"
                f.cboTerm.Text = General.CurrentTerm
                f.cboAcademicYear.Text = General.CurrentAcademicYear
                f.stbSave.PerformClick()
                ' The location name is stored with a leading comma, ",Area J106", and is matched
                ' exactly.
                Assert.Equal(60D, CDec(Query("SELECT amount FROM tblBusFeeSetup WHERE LocationName=',Area J106'").Rows(0)(0)))
                f.cboBus.SelectedIndex = f.cboBus.FindString("GR 106-J")
                ' FindFees lists the current term and year.
                FindFees(f)
                Assert.Equal(",Area J106", f.dgvBusFee.Rows(0).Cells("LocationName").Value)
                ' The same bus, area and trip cost 90 in an earlier year; this term's 60 is billed.
                Query("INSERT INTO tblBusFeeSetup (amount,term,trip,LocationID,LocationName,BusID,BusName,AcademicYear) SELECT 90,term,trip,LocationID,LocationName,BusID,BusName,'2001/2002' FROM tblBusFeeSetup WHERE LocationName=',Area J106'")
                Click(f.tsbApplyBill)
                Assert.Contains("Fee successfully applied to all student", Messages)
                ' A feedue of 60 shows that only the current year's fee was billed.
                Assert.Equal(60D, CDec(Query("SELECT feedue FROM tblTotalTransportBill WHERE studentid='S106'").Rows(0)(0)))
                ' Deleting the only fee listed leaves the grid empty.
                f.dgvBusFee.CurrentCell = f.dgvBusFee.Rows(0).Cells("amount")
                ' OnCellClick is raised on row 0, so the form takes that fee as the one to delete.
                ClickOn(f.dgvBusFee, "OnCellClick", New DataGridViewCellEventArgs(f.dgvBusFee.CurrentCell.ColumnIndex, 0))
                Click(f.Delete)
                ' The grid's new-row placeholder is left out of the count.
                Assert.Equal(0, f.dgvBusFee.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J99_TermlyFeedingFeeIsSetUpAndBilledToTheClass()
        Run(Sub()
                AccountsTests.Ready()
                NewStudent("S99", "Class J99")
                Main.mnuFeedingFeeSetupTermly.PerformClick()
                Dim f As frmFeedingFeeSetupTermly = MyProject.Forms.frmFeedingFeeSetupTermly
                ' The class is ticked, but saving without an amount is refused.
                f.lsbClass.SetItemChecked(f.lsbClass.FindStringExact("Class J99"), True)
                f.stbSave.PerformClick()
                Assert.Contains("Please supply  Fee Amount", Messages)
                f.rtbAmount.Text = "45"
                f.cboTerm.Text = General.CurrentTerm
                f.cboAcademicYear.Text = General.CurrentAcademicYear
                f.stbSave.PerformClick()
                Assert.Equal(45D, CDec(Query("SELECT amount FROM tblFeedingFeeSetupTermly WHERE ClassName LIKE '%Class J99%'").Rows(0)(0)))
                ' The year and term radio button list the fee just saved.
                FindFees(f)
                Assert.Contains(f.dgvFeedingFee.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells("ClassName").Value).Contains("Class J99"))
                Click(f.tsbApplyBill)
                Assert.Contains("Fee successfully applied to all student", Messages)
                ' A feedue of 45 shows the termly fee was billed to the class's pupil.
                Assert.Equal(45D, CDec(Query("SELECT feedue FROM tblTotalFeedingBill WHERE studentid='S99'").Rows(0)(0)))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J98_J111_WeeklyFeedingAndTransportFeesAreReceivedAndPrinted()
        Run(Sub()
                AccountsTests.Ready()
                NewStudent("S98", "Class J98")
                Query("INSERT INTO tblResidentialArea (AreaName) VALUES ('Area J111')")
                ' The pupil is placed in the area, so the transport screen finds the week set up
                ' for that area.
                Query("UPDATE Student SET ResidentialArea=(SELECT ID FROM tblResidentialArea WHERE AreaName='Area J111') WHERE student_ID='S98'")
                ' A weekly feeding fee of 25 is set up for the class. ClassID is stored as a comma
                ' and the class id.
                Query("INSERT INTO tblFeedingFeeSetup (Term,AcademicYear,WeekID,WeekName,Amt,ClassID) SELECT @p0,@p1,98,'Wk J98',25,','+CAST(ClassID AS varchar) FROM CLASS WHERE ClassName='Class J98'", General.CurrentTerm, General.CurrentAcademicYear)
                ' A transport week of 20 is set up for the pupil's area in the current year.
                Query("INSERT INTO tblTransportationFeeSetupBK (Term,AcademicYear,WeekID,WeekName,Amt,LocationID) SELECT @p0,@p1,111,'Wk J111',20,ID FROM tblResidentialArea WHERE AreaName='Area J111'", General.CurrentTerm, General.CurrentAcademicYear)
                ' A second week for the same area is set up in another year. It must not be
                ' offered, as checked at the end.
                Query("INSERT INTO tblTransportationFeeSetupBK (Term,AcademicYear,WeekID,WeekName,Amt,LocationID) SELECT @p0,'2001/2002',112,'Wk J111 2001',20,ID FROM tblResidentialArea WHERE AreaName='Area J111'", General.CurrentTerm)
                Main.mnuReceiveFeedingFeeWeekly.PerformClick()
                Dim f As frmFeedingFee = MyProject.Forms.frmFeedingFee
                PickPupil(f, "cboClass", "Class J98")
                Assert.Equal("Wk J98", f.dgvFees.Rows(0).Cells("colWeek").Value)
                ' Clicking Monday asks for a date exactly once.
                Assert.Equal(1, DatesAsked(f.dgvFees, f.dgvFees.Rows(0).Cells("colMonday")))
                ' 30 exceeds the 25 weekly fee, so the cell refuses it and Typed returns False.
                Assert.False(Typed(f.dgvFees, f.dgvFees.Rows(0).Cells("colMonday"), "30"))
                Assert.Contains("Daily Feeding Fee cannot be greater", Messages.Last())
                ' 10 is within the fee, so it is accepted and saved.
                Assert.True(Typed(f.dgvFees, f.dgvFees.Rows(0).Cells("colMonday"), "10"))
                Assert.Contains("Feeding Fee Save", Messages)
                Assert.Equal(1, DatesAsked(f.dgvFees, f.dgvFees.Rows(0).Cells("colTuesday")))
                Assert.True(Typed(f.dgvFees, f.dgvFees.Rows(0).Cells("colTuesday"), "5"))
                ' The sum of today's payments is 10 plus 5, which is 15.
                Assert.Equal(15D, CDec(Query("SELECT SUM(FeeAmt) FROM tblFeedingFeePaid WHERE StudentID='S98' AND PaidDate=@p0", Today).Rows(0)(0)))
                ' Single() needs exactly one fee row for the pupil, and its balance is 25 minus
                ' 15, which is 10.
                Assert.Equal(10D, CDec(Query("SELECT Balance FROM tblFeedingFee WHERE StudentID='S98'").Rows.Cast(Of DataRow).Single()(0)))
                Click(f.btnPrint)
                Dim report As Microsoft.Reporting.WinForms.LocalReport = MyProject.Forms.ReportBuiltinViewer.ReportContent.LocalReport
                Assert.Equal("elneTec.ReportFeedingFee.rdlc", report.ReportEmbeddedResource)
                ' The report's data holds only the one week.
                Assert.Equal("Wk J98", CType(report.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow).Single()("WeekName"))
                MyProject.Forms.ReportBuiltinViewer.Close()
                f.Close()
                Main.ReceiveBusFeeToolStripMenuItem.PerformClick()
                Dim t As frmTransportationFee = MyProject.Forms.frmTransportationFee
                PickPupil(t, "cboClass", "Class J98")
                Assert.Equal(1, DatesAsked(t.dgvFees, t.dgvFees.Rows(0).Cells("colMonday")))
                ' 5 is within the transport week's 20, so it is accepted.
                Assert.True(Typed(t.dgvFees, t.dgvFees.Rows(0).Cells("colMonday"), "5"))
                ' The first save raises the message. The second save below must not add a second
                ' fee row, as the count of 1 shows.
                Click(t.btnSave)
                Assert.Contains("Transportation fee Save", Messages)
                Click(t.btnSave)
                Assert.Equal(5D, CDec(Query("SELECT FeeAmt FROM tblTransportationFeePaid WHERE StudentID='S98'").Rows(0)(0)))
                Assert.Equal(1, Query("SELECT * FROM tblTransportationFee WHERE StudentID='S98'").Rows.Count)
                ' Picked again, the pupil has the saved week and no week set up for another year.
                ClickOn(t.lsbStudent)
                ' Only "Wk J111" is listed. The other year's "Wk J111 2001" is left out.
                Assert.Equal({"Wk J111"}, t.dgvFees.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colWeek").Value)))
                Click(t.btnPrint)
                report = MyProject.Forms.ReportBuiltinViewer.ReportContent.LocalReport
                Assert.Equal("elneTec.ReportTransportationFee.rdlc", report.ReportEmbeddedResource)
                Assert.Equal("Wk J111", CType(report.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow).Single()("WeekName"))
                MyProject.Forms.ReportBuiltinViewer.Close()
                t.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J98_FeeTypedAfterPreviousIsSavedForThePupilMovedTo()
        Run(Sub()
                AccountsTests.Ready()
                NewStudent("S98P1", "Class J98P")
                ' A second pupil is added to the same class, so Previous has somewhere to move
                ' from.
                Query("INSERT INTO Student (student_ID,firstname,middlenames,lastname,class,sex,ResidenceType,Nationality,house) SELECT 'S98P2','Ama','','S98P2',ClassID,1,1,1,1 FROM CLASS WHERE ClassName='Class J98P'")
                Query("INSERT INTO tblFeedingFeeSetup (Term,AcademicYear,WeekID,WeekName,Amt,ClassID) SELECT @p0,@p1,98,'Wk J98P',25,','+CAST(ClassID AS varchar) FROM CLASS WHERE ClassName='Class J98P'", General.CurrentTerm, General.CurrentAcademicYear)
                Main.mnuReceiveFeedingFeeWeekly.PerformClick()
                Dim f As frmFeedingFee = MyProject.Forms.frmFeedingFee
                f.cboClass.SelectedIndex = f.cboClass.FindStringExact("Class J98P")
                ' The second pupil, S98P2, is picked. Previous below must move the screen to
                ' S98P1.
                f.lsbStudent.Items(1).Selected = True
                ClickOn(f.lsbStudent)
                Click(f.btnPrevious)
                Assert.Equal("S98P1", f.lblStudentID.Text)
                Assert.Equal(1, DatesAsked(f.dgvFees, f.dgvFees.Rows(0).Cells("colMonday")))
                Assert.True(Typed(f.dgvFees, f.dgvFees.Rows(0).Cells("colMonday"), "10"))
                ' The fee typed after Previous is saved for S98P1 only, with no row for S98P2.
                Assert.Equal({"S98P1"}, Query("SELECT StudentID FROM tblFeedingFee WHERE WeekName='Wk J98P'").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J101_J108_LedgersShowBillsAndPaymentsAndTakeAnEditedPayment()
        Run(Sub()
                AccountsTests.Ready()
                NewStudent("S101", "Class J101")
                Query("INSERT INTO Student (student_ID,firstname,middlenames,lastname,class,sex,ResidenceType,Nationality,house) SELECT 'S101B','Ama','','S101B',class,1,1,1,1 FROM Student WHERE student_ID='S101'")
                For Each fee In {"Feeding", "Transport"}
                    ' For each fee, a bill of 100 with 40 paid is written. The table names are put
                    ' together from the fee word.
                    Query("INSERT INTO tblStudent" & fee & "Bill (StudentID,Term,AcademicYear,Col1,BillDate,AmountPaid) VALUES ('S101','FIRST TERM','2026/2027',100,@p0,40)", Today)
                    ' The matching payment of 40 carries receipt "R101", which the receipt form is
                    ' expected to show.
                    Query("INSERT INTO tbl" & fee & "feesPaid (itemname,unitprice,PaymentDate,StudentID,ReceiptNo) VALUES ('Paid J101',40,@p0,'S101','R101')", Today)
                Next
                For Each f As Form In {MyProject.Forms.frmFeedingLedger, MyProject.Forms.frmTransportLedger}
                    ' The menu for the form's own type opens the default instance taken from
                    ' My.Forms above.
                    If TypeOf f Is frmFeedingLedger Then Main.mnuFeedingLedger.PerformClick() Else Main.mnuLedger.PerformClick()
                    ' First with no class picked yet: the list is empty and nothing happens.
                    Click(Ctl(Of Button)(f, "btnFirst"))
                    PickPupil(f, "cboSelectClass", "Class J101")
                    Dim g As DataGridView = Ctl(Of DataGridView)(f, "dgvGeneralLedger")
                    ' Row 0 is the bill's 100 debit, and row 1 is the payment, whose item name is
                    ' shown in upper case.
                    Assert.Equal(100D, CDec(g.Rows(0).Cells("colDebit").Value))
                    Assert.Equal("PAID J101", g.Rows(1).Cells("colParticulars").Value)
                    ' The last row's balance is 100 minus 40, which is 60.
                    Assert.Equal(60D, CDec(g.Rows(g.RowCount - 1).Cells("colBalance").Value))
                    Assert.True(Typed(g, g.Rows(1).Cells("colCredit"), "50"))
                    g.CurrentCell = g.Rows(1).Cells("colSave")
                    ' Column 8 is passed as the colSave cell of row 1, so the edited payment is
                    ' saved.
                    ClickOn(g, "OnCellClick", New DataGridViewCellEventArgs(8, 1))
                    Assert.Equal(50D, CDec(g.Rows(1).Cells("colCredit").Value))
                    ' The balance is recalculated as 100 minus the new 50, which is 50.
                    Assert.Equal(50D, CDec(g.Rows(g.RowCount - 1).Cells("colBalance").Value))
                    Assert.Equal("R101", MyProject.Forms.frmPrintReceiptForStudentLedger.lblReceiptNumber.Text)
                    MyProject.Forms.frmPrintReceiptForStudentLedger.Close()
                    ' Next shows the next pupil's ledger, without S101's payment.
                    Click(Ctl(Of Button)(f, "btnNext"))
                    Assert.Equal("S101B", Ctl(Of Label)(f, "lblStudentID").Text)
                    Assert.DoesNotContain(g.Rows.Cast(Of DataGridViewRow), Function(r) Convert.ToString(r.Cells("colParticulars").Value) = "PAID J101")
                    f.Close()
                Next
                ' For feeding, the edited amount lands on the payment record.
                Assert.Equal(50D, CDec(Query("SELECT unitprice FROM tblFeedingfeesPaid WHERE StudentID='S101'").Rows(0)(0)))
                ' For transport, it lands on the bill's AmountPaid.
                Assert.Equal(50D, CDec(Query("SELECT AmountPaid FROM tblStudentTransportBill WHERE StudentID='S101'").Rows(0)(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub J102_J109_FeeStatementsShowWhatEachPupilOwesAndPrint()
        Run(Sub()
                AccountsTests.Ready()
                NewStudent("S102", "Class J102")
                NewBus("Make J109", "GR 109-J")
                ' A feeding payment of 30 against a total bill of 80 leaves 50 owed.
                Query("INSERT INTO tblFeedingfeesPaid (itemname,unitprice,PaymentDate,StudentID,TotalBill) VALUES ('Feeding',30,@p0,'S102',80)", Today)
                ' The transport payment is tied to the bus by its id, so the bus statement lists
                ' it. 90 less 35 leaves 55.
                Query("INSERT INTO tblTransportfeesPaid (itemname,unitprice,PaymentDate,StudentID,TotalBill,bus) SELECT 'Bus',35,@p0,'S102',90,id FROM tblVehicles WHERE regno='GR 109-J'", Today)
                Main.mnuFeedingStatement.PerformClick()
                Dim f As frmFeedingFeeStatement = MyProject.Forms.frmFeedingFeeStatement
                f.cboClass.SelectedIndex = f.cboClass.FindStringExact("Class J102")
                ' Cells 0, 2, 3, 4 and 5 hold the pupil, class, bill, paid and balance, shown with
                ' two decimals.
                Assert.Equal({"S102", "Class J102", "80.00", "30.00", "50.00"}, {0, 2, 3, 4, 5}.Select(Function(i) CStr(f.dgvFees.Rows(0).Cells(i).Value)))
                Assert.Contains("50.00", ReportsTests.PrintedFromPreview(f.btnPrint, "Class J102"))
                f.Close()
                Main.mnuFeeStatement.PerformClick()
                Dim b As frmStudentOnBus = MyProject.Forms.frmStudentOnBus
                b.cboBus.SelectedIndex = b.cboBus.FindString("GR 109-J")
                ' The bus statement shows the pupil, bill, paid and balance in cells 0, 3, 4 and
                ' 5.
                Assert.Equal({"S102", "90.00", "35.00", "55.00"}, {0, 3, 4, 5}.Select(Function(i) CStr(b.dgvFees.Rows(0).Cells(i).Value)))
                Assert.Contains("55.00", ReportsTests.PrintedFromPreview(b.btnPrint, "S102"))
                ' Cancelling the print dialog must bring up no preview.
                Assert.False(PrintPreviewed(b.btnPrint, False))
                b.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J100_J107_NextWalksTheClassListAfterAPupilIsPicked()
        Run(Sub()
                AccountsTests.Ready()
                NewStudent("S100N1", "Class J100N")
                ' A second pupil in the same class gives Next a pupil to move to.
                Query("INSERT INTO Student (student_ID,firstname,middlenames,lastname,class,sex,ResidenceType,Nationality,house) SELECT 'S100N2','Ama','','S100N2',class,1,1,1,1 FROM Student WHERE student_ID='S100N1'")
                Main.mnuReceiveFeedingFeeTermly.PerformClick()
                ' Both receiving screens are opened before the loop, which then works on their
                ' default instances.
                Main.mnuReceiveBusFee.PerformClick()
                For Each f As Form In {MyProject.Forms.frmReceiveFeedingFee, MyProject.Forms.frmReceiveBusFee}
                    Dim cbo As ComboBox = Ctl(Of ComboBox)(f, "cboClass")
                    cbo.SelectedIndex = cbo.FindStringExact("Class J100N")
                    ' Selecting the first item alone is expected to load S100N1, with no click.
                    Ctl(Of ListView)(f, "lsbStudent").Items(0).Selected = True
                    Assert.Equal("S100N1", Ctl(Of Label)(f, "lblStudentID").Text)
                    ' Next moves down the class list to S100N2.
                    Click(Ctl(Of Button)(f, "btnNext"))
                    Assert.Equal("S100N2", Ctl(Of Label)(f, "lblStudentID").Text)
                    f.Close()
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub J100_J107_TermlyFeedingAndBusFeesAreReceivedOnTheirOwnBillsAndTheReceiptsPrinted()
        Run(Sub()
                AccountsTests.Ready()
                NewStudent("S100", "Class J100")
                Query("UPDATE Student SET PhoneSMS='0244000100' WHERE student_ID='S100'")
                For Each fee In {"Feeding", "Transport"}
                    ' For each fee, a current-term bill of 100 is written, along with a total bill
                    ' with feedue 100.
                    Query("INSERT INTO tblStudent" & fee & "Bill (StudentID,Term,AcademicYear,Col1,BillDate) VALUES ('S100',@p0,@p1,100,@p2)", General.CurrentTerm, General.CurrentAcademicYear, Today)
                    Query("INSERT INTO tblTotal" & fee & "Bill (studentid,feedue) VALUES ('S100',100)")
                Next
                Main.mnuReceiveFeedingFeeTermly.PerformClick()
                Main.mnuReceiveBusFee.PerformClick()
                For Each f As Form In {MyProject.Forms.frmReceiveFeedingFee, MyProject.Forms.frmReceiveBusFee}
                    Dim cbo As ComboBox = Ctl(Of ComboBox)(f, "cboClass")
                    cbo.SelectedIndex = cbo.FindStringExact("Class J100")
                    Ctl(Of ListView)(f, "lsbStudent").Items(0).Selected = True
                    Assert.Equal("0244000100", Ctl(Of Label)(f, "lblPhoneSMS").Text)
                    ' The first description and a payment of 100, which settles the bill, are
                    ' filled in before preview.
                    Ctl(Of ComboBox)(f, "cboDescription").SelectedIndex = 0
                    Ctl(Of RichTextBox)(f, "rtbAmountPaid").Text = "100"
                    Dim report As Microsoft.Reporting.WinForms.LocalReport = Nothing
                    ' The receipt preview is found by a name ending in "ReceiptPreview". Sending a
                    ' text is turned off, and print is queued with BeginInvoke to run once the
                    ' preview is up.
                    OnDialog(Function(p)
                                 If Not p.Name.EndsWith("ReceiptPreview") Then Return False
                                 Ctl(Of CheckBox)(p, "chkSendText").Checked = False
                                 p.BeginInvoke(Sub() Click(Ctl(Of Button)(p, "btnPrint")))
                                 Return True
                             End Function)
                    ' The report viewer opened by that print is captured and closed.
                    OnForm(Of ReportBuiltinViewer)(Sub(v)
                                                       report = v.ReportContent.LocalReport
                                                       v.Close()
                                                   End Sub)
                    Click(Ctl(Of Button)(f, "btnPreview"))
                    ' The messages are joined into the failure text, so a refused payment shows
                    ' why no report appeared.
                    Assert.True(report IsNot Nothing, String.Join(" | ", Messages))
                    Dim paid As String = If(TypeOf f Is frmReceiveFeedingFee, "tblFeedingfeesPaid", "tblTransportfeesPaid")
                    ' The receipt number on the report must equal the one stored with the payment.
                    Assert.Equal(Query("SELECT receiptno FROM " & paid & " WHERE StudentID='S100'").Rows(0)(0), report.Parameters.First(Function(r) r.Name = "ReceiptNo").Values(0))
                    Assert.Equal(General.CurrentTerm, report.Parameters.First(Function(r) r.Name = "Term").Values(0))
                    f.Close()
                Next
                For Each fee In {"Feeding", "Transport"}
                    ' Each total bill's amountpaid must reach the 100 paid.
                    Assert.Equal(100D, CDec(Query("SELECT amountpaid FROM tblTotal" & fee & "Bill WHERE studentid='S100'").Rows(0)(0)))
                Next
            End Sub)
    End Sub

End Class
