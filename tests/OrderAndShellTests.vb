Imports System.ComponentModel
Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

' The tools' shell (site choice, settings, About, Process/Cancel), the CyviTia order
' reports, the Settings form, the WorldShip add-on and the promotion window, against made sites.
Public Class OrderAndShellTests

#Region "Helpers"
    Private Shared ReadOnly Property Saved As peldeTro.My.MySettings
        Get
            ' Values set here and saved persist for later code; Reload reads back what was last
            ' saved.
            Return peldeTro.My.MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' A site with customers Alice (1), Bob (2) and Carol (3) and products P1 (12.50, 20 in stock),
    ''' P2 (8.00, 5 in stock) and P3 (1 in stock).
    ''' </summary>
    Private Shared Function NewShop() As TestSite
        Dim site As New TestSite
        ' Prices are in hundredths, so 1250 shows as 12.50 in the reports.
        site.Exec("INSERT INTO Person (ContactID, Name, [Email Address]) VALUES (1,'Alice','a@x'),(2,'Bob','b@x'),(3,'Carol','c@x');" &
                  "INSERT INTO Product ([Product Reference], [Short description], Price, nStockOnHand) VALUES ('P1','One',1250,20),('P2','Two',800,5),('P3','Three',500,1)")
        Return site
    End Function

    ''' <summary>
    ''' An order dated noon daysAgo days before today. Each line is "ref qty [parentLineID]"; line
    ''' IDs are seq * 10 + line index, a line's total is qty * 100, a component's size the text
    ''' after "-" in its ref.
    ''' </summary>
    Private Shared Sub AddOrder(ByVal site As TestSite, ByVal seq As Integer, ByVal status As String, ByVal payment As Integer, ByVal daysAgo As Integer, ByVal contact As Integer, ByVal ParamArray lines() As String)
        ' Noon keeps the order well inside its day; InvariantCulture makes "/" a literal slash
        ' rather than the culture's date separator.
        Dim dated As String = Date.Today.AddDays(-daysAgo).AddHours(12).ToString("yyyy/MM/dd HH:mm", CultureInfo.InvariantCulture)
        ' The VALUES list fills [Order] by column position; {2} is the line count, and the date
        ' and the contact each fill two columns.
        Dim sql As String = String.Format("INSERT INTO [Order] VALUES ({0},'O{0}','{1}',1000,1000,{2},'{3}','{3}',{4},{4},{5},0,1,0,0,0)", seq, status, lines.Length, dated, contact, payment)
        For i As Integer = 0 To lines.Length - 1
            Dim p() As String = lines(i).Split(" "c)
            Dim parent As String = If(p.Length > 2, p(2), "0")
            ' For order 3's line "P1-38 1 30" the id is 31, the parent 30 (the first line), the
            ' total 100 and the size 38; for a plain ref such as P1, IndexOf gives -1 and the size
            ' text is the whole reference.
            sql &= String.Format(";INSERT INTO OrderDetail VALUES ({0},'N',{1},'{2}',{3},100,{4},'','0','0',0,0,0,{5},'Please select size: {8}',{6},{7})",
                                 seq * 10 + i, seq, p(0), p(1), CInt(p(1)) * 100, i, parent, If(parent = "0", 0, 1), p(0).Substring(p(0).IndexOf("-") + 1))
        Next
        site.Exec(sql)
    End Sub

    Private Shared Function Shown(Of T As Form)(ByVal form As T) As T
        form.Show()
        ' DoEvents lets Load and queued messages run before the caller reads the controls.
        Application.DoEvents()
        Return form
    End Function

    Friend Shared Sub PumpUntil(ByVal done As Func(Of Boolean))
        ' Messages are pumped in 20 ms steps for up to ten seconds; the last Assert fails the test
        ' if the condition never came true.
        Dim until As Date = Date.Now.AddSeconds(10)
        While Not done() AndAlso Date.Now < until
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Assert.True(done())
    End Sub

    ''' <summary>Runs act while a timer on this thread answers the modal window act opens.</summary>
    Friend Shared Sub WhileModal(ByVal act As Action, ByVal answer As Action(Of Form))
        ' A Windows Forms timer ticks on this thread's message loop, so it fires only while act is
        ' pumping, as a modal window's loop does.
        Using t As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim modal As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
                                   ' Stopping the timer first means each call answers at most one
                                   ' modal window.
                                   If modal IsNot Nothing Then t.Stop() : answer(modal)
                               End Sub
            t.Start()
            act()
        End Using
    End Sub

    ''' <summary>Clicks the given Choose Site item and chooses the site at folder in the selector.</summary>
    Private Shared Sub ChooseSite(ByVal item As ToolStripMenuItem, ByVal folder As String)
        WhileModal(Sub() item.PerformClick(),
                   Sub(box)
                       Dim selector As SellerDeckSiteSelector = CType(box, SellerDeckSiteSelector)
                       ' First throws if no listed site has that folder.
                       selector.cbSites.SelectedItem = selector.cbSites.Items.Cast(Of ActinicSite).First(Function(s) s.SiteFolder = folder)
                       selector.OK_Button.PerformClick()
                   End Sub)
    End Sub

    Private Shared Sub CallPrivate(ByVal target As Object, ByVal method As String)
        ' The private handler takes sender and event arguments, so it gets Nothing and an empty
        ' EventArgs.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>A new CyviTia default instance on the saved site, with the reference list and days.</summary>
    Private Shared Function Reports(ByVal site As TestSite, ByVal refs As String, Optional ByVal historyDays As Integer = 365) As CyviTiaForm
        ' The form reads these settings as it loads, so they are written before it is made.
        Saved.DatabaseFile = site.Folder
        Saved.prodRefString = refs
        Saved.DefaultDays = 30
        Saved.HistoryDays = historyDays
        ' Setting the default instance to Nothing makes My.Forms create a new form on the next
        ' access, so no earlier state is reused.
        peldeTro.My.MyProject.Forms.CyviTiaForm = Nothing
        Return Shown(peldeTro.My.MyProject.Forms.CyviTiaForm)
    End Function

    ''' <summary>Process's worker part for the customer order reports; an error box fails it.</summary>
    Private Shared Function Run(ByVal form As CyviTiaForm, ByVal orderSales As Boolean) As CustomerOrderList
        Dim e As New DoWorkEventArgs(orderSales)
        Dim errorBox As String = Nothing
        ' DoWork runs on this thread; if it opens a message box, the results label text is kept
        ' and the box closed, so the test fails with that text instead of hanging.
        WhileModal(Sub() form.BgWorker_DoWork(form.BackgroundWorker1, e), Sub(box)
                                                                             errorBox = form.lblResults.Text
                                                                             box.Close()
                                                                         End Sub)
        Assert.Null(errorBox)
        Return CType(e.Result, CustomerOrderList)
    End Function
#End Region

#Region "Jobs"
    <Fact>
    Public Sub ChooseSiteConnectsIsRememberedAndAboutShows()
        Dim site As New TestSite ' the selector lists it as "Shop"
        ' "C:\" holds no catalogue, so the new tool has no site to connect to.
        Saved.DatabaseFile = "C:\"
        Dim tool As ActinicForm = Shown(New ActinicForm)
        Assert.False(tool.btnProcess.Enabled) ' no saved site
        ChooseSite(tool.SelectActinicDatabasesToolStripMenuItem, site.Folder)
        Assert.Equal({site.Folder, "True"}, {tool.lblDatabasePath.Text, CStr(tool.btnProcess.Enabled)})
        Assert.True(tool.myDatabaseManager.CheckDatabaseConnection())
        ' Overwriting the setting and reloading brings the chosen folder back only if the choice
        ' was saved, which the second form then shows.
        Saved.DatabaseFile = "C:\"
        Saved.Reload() ' as the next start reads the saved settings
        Dim nextStart As ActinicForm = Shown(New ActinicForm)
        Assert.Equal({site.Folder, "True"}, {nextStart.lblDatabasePath.Text, CStr(nextStart.btnProcess.Enabled)})
        nextStart.AboutToolStripMenuItem.PerformClick()
        Assert.True(peldeTro.My.MyProject.Forms.Aboutteclan.Visible)
        peldeTro.My.MyProject.Forms.Aboutteclan.Close()
        tool.Close() : nextStart.Close()
    End Sub

    <Fact>
    Public Sub ProcessAndCancelDriveTheWorkerAndProgressBar()
        Dim site As New TestSite
        Dim before As SynchronizationContext = SynchronizationContext.Current
        ' The worker's progress and completion events are posted through this context and run
        ' during DoEvents.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Try
            Dim tool As ActinicForm = Shown(New ActinicForm)
            Dim gate As New ManualResetEventSlim
            ' The added handler reports 40 and then blocks on the gate, keeping the worker busy
            ' while the buttons are checked.
            AddHandler tool.BackgroundWorker1.DoWork, Sub(s, e)
                                                          tool.BackgroundWorker1.ReportProgress(40)
                                                          gate.Wait()
                                                      End Sub
            tool.btnProcess.PerformClick()
            PumpUntil(Function() tool.tsprogbar.Value = 40)
            Assert.Equal({"Processing.....", "False", "True"}, {tool.btnProcess.Text, CStr(tool.btnProcess.Enabled), CStr(tool.btnCancel.Enabled)})
            tool.btnCancel.PerformClick()
            Application.DoEvents()
            ' Process stays off while the worker is still stopping: starting it again would throw.
            Assert.True(tool.BackgroundWorker1.CancellationPending)
            Assert.False(tool.btnProcess.Enabled)
            ' Releasing the gate lets DoWork end, after which completion re-enables Process.
            gate.Set()
            PumpUntil(Function() tool.btnProcess.Enabled)
            Assert.Equal({"Process", "False", "False"}, {tool.btnProcess.Text, CStr(tool.btnCancel.Enabled), CStr(tool.tsprogbar.Visible)})
            tool.Close()
        Finally
            SynchronizationContext.SetSynchronizationContext(before)
        End Try
    End Sub

    <Fact>
    Public Sub CyviTiaReportsShowTheFiguresOfTheOrders()
        Dim site As TestSite = NewShop()
        ' Orders 1 and 2 are status F, Alice's paid (payment 10) and Bob's not (payment 2); order
        ' 3 is paid, status N, with a P1-38 component under its P1 line.
        AddOrder(site, 1, "F", 10, 2, 1, "P1 2")
        AddOrder(site, 2, "F", 2, 3, 2, "P2 1")
        AddOrder(site, 3, "N", 10, 2, 1, "P1 3", "P1-38 1 30")
        Dim form As CyviTiaForm = Reports(site, "")
        Using refForm As New CyviTiaProductReferenceForm
            refForm.Show()
            refForm.tbProductReferences.Text = " P1,P2 "
            ' The button trims the spaces and saves the list, as the next assertion shows.
            refForm.Button1.PerformClick()
        End Using
        Assert.Equal({"P1,P2", "P1,P2"}, {form.lblProdRefSummary.Text, Saved.prodRefString})

        ' Only Bob has an order in the range and no paid one, so one record is found.
        form.My_BgWorker_RunWorkerCompleted(Nothing, New RunWorkerCompletedEventArgs(Run(form, False), Nothing, False))
        Assert.Equal("b@x", form.dgvCustomerOrders.Rows(0).Cells("EmailAddress").Value)
        Assert.Equal("There were 1 records found", form.lblResults.Text)
        Assert.Equal({"a@x", "b@x"}, Run(form, True).Select(Function(c) c.EmailAddress))
        Dim stock As StockReportProductList = CustomisedManager.CyviTiaStockReporter(form)
        ' P1 sold 3, from order 3; P2's only order is status F, so it sold 0.
        Assert.Equal({3, 0}, stock.Select(Function(s) s.TotalSold))
        ' 3 × 1250 = 3750 hundredths, shown as 37.50.
        Assert.Equal("37.50", stock(0).TotalSalesRevenue)
        Dim sales As SalesReportItemList = CustomisedManager.CyviTiaSalesReport(form)
        ' Order 3's P1 line, quantity 3 and total 300, is expected under its component's reference
        ' and size, P1-38 and 38.
        Assert.Equal({"P1-38 3 300 38"}, sales.Select(Function(s) s.ProdRef & " " & s.Qty & " " & s.Total & s.Size))
        ' An order on the From day counts toward TotalSold.
        AddOrder(site, 4, "N", 10, 40, 1, "P1 4")
        form.dtpStockReportFromDate.Value = Date.Today.AddDays(-40)
        ' Order 4's 4 plus order 3's 3 gives 7.
        Assert.Equal(7, CustomisedManager.CyviTiaStockReporter(form)(0).TotalSold)
        form.Close()
    End Sub

    <Fact>
    Public Sub SettingsFormShowsAndSavesTheDayCounts()
        Saved.DefaultDays = 12
        Saved.HistoryDays = 34
        Dim form As peldeTro.Settings = Shown(New peldeTro.Settings)
        Assert.Equal({12D, 34D}, {form.NumericUpDown1.Value, form.NumericUpDown2.Value})
        form.NumericUpDown1.Value = 7
        form.NumericUpDown2.Value = 90
        ' Setting DefaultDays to 1 before Reload shows the 7 read back came from the saved
        ' settings.
        form.btnSave.PerformClick()
        Saved.DefaultDays = 1
        Saved.Reload()
        Assert.Equal({7, 90}, {Saved.DefaultDays, Saved.HistoryDays})
        ' CyviTia's ranges start DefaultDays before today.
        Dim reports As CyviTiaForm = Shown(New CyviTiaForm)
        ' With DefaultDays 7, the sales report range starts seven days before today.
        Assert.Equal(Date.Today.AddDays(-7), reports.dtpSalesReportFrom.Value.Date)
        reports.Close()
    End Sub

    <Fact>
    Public Sub WorldShipConnectsLogsAndDisconnects()
        Dim site As New TestSite
        ' On Show the add-on is expected to connect straight away, with Start off and Stop on.
        Dim addon As SellerDeckWorldShipAddon = Shown(New SellerDeckWorldShipAddon)
        Assert.True(addon.pbxConnected.Visible)
        Assert.StartsWith("Connected to : ", addon.lblConnectionStatus.Text)
        Assert.Equal({"False", "True"}, {CStr(addon.btnStart.Enabled), CStr(addon.btnStop.Enabled)})
        addon.btnStop.PerformClick()
        Assert.EndsWith(" : Stopped", addon.TextBox1.Text)
        Assert.Equal({"True", "False"}, {CStr(addon.btnStart.Enabled), CStr(addon.btnStop.Enabled)})
        addon.btnStart.PerformClick()
        Assert.EndsWith(" : Started", addon.TextBox1.Text)
        ' A 20 ms interval makes the timer's status update reach the log quickly.
        addon.Timer1.Interval = 20
        PumpUntil(Function() addon.TextBox1.Text.EndsWith(" : status update"))
        addon.DisconnectToolStripMenuItem.PerformClick()
        Assert.Equal({"Not Connected", "False", "True"}, {addon.lblConnectionStatus.Text, CStr(addon.Timer1.Enabled), CStr(addon.pbxDisconnect.Visible)})
        Dim boxShown As Boolean = False
        ' With no connection, Start is expected to open a message box and leave the timer off.
        WhileModal(Sub() addon.btnStart.PerformClick(), Sub(box)
                                                            boxShown = True
                                                            box.Close()
                                                        End Sub)
        Assert.True(boxShown) ' the no-connection message
        Assert.False(addon.Timer1.Enabled)
        addon.Close()
    End Sub

    <Fact>
    Public Sub PromotionNextOpensTheStatCounterAfterTheCountdown()
        Dim promo As garvidexPromotionForm = Shown(New garvidexPromotionForm)
        Assert.False(promo.btnNext.Enabled)
        For tick As Integer = 1 To 4 ' the countdown's one-second ticks
            ' The tick handler is private, so it is called by reflection four times instead of
            ' waiting four real seconds.
            CallPrivate(promo, "tmLoad_Tick")
        Next
        Assert.Equal("Next", promo.btnNext.Text)
        promo.btnNext.PerformClick()
        Assert.True(peldeTro.My.MyProject.Forms.SellerDeckStatCounter.Visible)
        ' Next is expected to open the stat counter and dispose the promotion window.
        Assert.True(promo.IsDisposed)
        peldeTro.My.MyProject.Forms.SellerDeckStatCounter.Close()
    End Sub
#End Region

#Region "Rules"
    <Fact>
    Public Sub ASavedSiteThatIsGoneSaysSoAndLeavesProcessOff()
        Dim gone As New TestSite
        IO.File.Delete(IO.Path.Combine(gone.Folder, "ActinicCatalog.mdb"))
        ' A Guid gives a folder name that no test has made.
        Saved.DatabaseFile = IO.Path.Combine(IO.Path.GetTempPath(), "no-such-site-" & Guid.NewGuid.ToString("N"))
        Dim tool As ActinicForm = Shown(New ActinicForm)
        Assert.False(tool.btnProcess.Enabled)
        Assert.Contains("problem connecting", tool.lblResults.Text)
        Dim addon As SellerDeckWorldShipAddon = Shown(New SellerDeckWorldShipAddon)
        Assert.Equal({"Not Connected", "False"}, {addon.lblConnectionStatus.Text, CStr(addon.btnStart.Enabled)})
        ' Choosing a site whose catalogue won't open leaves the timer and Stop off.
        ChooseSite(addon.ChooseDatabaseToolStripMenuItem, gone.Folder)
        Assert.Equal({"Not Connected", "False", "False"}, {addon.lblConnectionStatus.Text, CStr(addon.Timer1.Enabled), CStr(addon.btnStop.Enabled)})
        tool.Close() : addon.Close()
    End Sub

    <Fact>
    Public Sub ACancelledProgressUpdateLeavesTheProgramRunning()
        Dim counter As SellerDeckStatCounter = Shown(New SellerDeckStatCounter)
        ' A cancellation is left pending on the worker before the update.
        counter.BackgroundWorker1.CancelAsync()
        CustomisedManager.UpdateProgressBar(counter, 50) ' ended the whole program before
        ' With the cancellation pending the update is not applied, so the bar stays at 0.
        Assert.Equal(0, counter.tsprogbar.Value)
        counter.Close()
    End Sub

    <Fact>
    Public Sub IncompleteOrdersAreCustomersWithNoPaidOrderOfTheReferencesInTheRange()
        Dim site As TestSite = NewShop()
        AddOrder(site, 1, "F", 10, 5, 1, "P1 1")          ' Alice paid
        AddOrder(site, 2, "F", 2, 5, 1, "P1 1")           ' and failed once
        AddOrder(site, 3, "F", 0, 4, 2, "P1 1", "P3 1")   ' Bob failed twice
        AddOrder(site, 4, "F", 6, 3, 2, "P2 1")
        AddOrder(site, 5, "F", 10, 60, 2, "P1 1")         ' before the range: history
        AddOrder(site, 6, "F", 2, 70, 2, "P3 1")
        AddOrder(site, 7, "F", 2, 400, 2, "P1 1")         ' beyond the history days
        AddOrder(site, 8, "F", 2, 3, 3, "P3 1")           ' Carol: none of the references
        AddOrder(site, 9, "N", 2, 3, 3, "P1 1")           ' another status
        AddOrder(site, 10, "F", 2, 40, 3, "P1 1")         ' before the range
        ' DefaultDays is 30, so the range is the last 30 days; history reaches 100 days back.
        Dim form As CyviTiaForm = Reports(site, "P1,P2", historyDays:=100)
        ' Alice has a paid order, and Carol's orders in the range are for P3 only or of status N,
        ' so Bob alone is left.
        Dim bob As CustomerOrder = Assert.Single(Run(form, False))
        ' Bob failed orders 3 and 4 in the range; history counts order 5 (paid) and order 6
        ' (failed, though only P3) before it, and leaves order 7 out beyond 100 days.
        Assert.Equal({"b@x", "2", "0", "1", "1"}, {bob.EmailAddress, CStr(bob.FailedOrders), CStr(bob.SuccessOrders), CStr(bob.FailedOrderHistory), CStr(bob.SuccessOrderHistory)})
        ' Order sales takes every order of the status in the range, whatever its products.
        Assert.Equal({"a@x 1/1", "b@x 0/2", "c@x 0/1"}, Run(form, True).Select(Function(c) c.EmailAddress & " " & c.SuccessOrders & "/" & c.FailedOrders))
        ' Starting four days back keeps orders 3, 4 and 8 and leaves Alice's orders, five days
        ' ago, out.
        form.DateTimePicker1.Value = Date.Today.AddDays(-4)
        Assert.Equal({"b@x", "c@x"}, Run(form, True).Select(Function(c) c.EmailAddress))
        form.Close()
    End Sub

    <Fact>
    Public Sub StockReportCountsPaidOrdersInTheirWindowsAndForecastsSellOut()
        Dim site As TestSite = NewShop()
        AddOrder(site, 1, "N", 10, 1, 1, "P1 1", "P2 1")
        AddOrder(site, 2, "N", 10, 6, 1, "P1 2")
        AddOrder(site, 3, "N", 10, 7, 1, "P1 3")   ' not within 7 days of the to-date's end
        AddOrder(site, 4, "N", 10, 20, 1, "P1 4")
        AddOrder(site, 5, "N", 10, 45, 1, "P1 5")  ' before the range
        AddOrder(site, 6, "N", 2, 2, 2, "P1 50")   ' unpaid
        AddOrder(site, 7, "F", 10, 2, 2, "P1 60")  ' another status
        Dim form As CyviTiaForm = Reports(site, "P1,P2,P3")
        form.dtpStockReportFromDate.Value = Date.Today.AddDays(-40)
        Dim stock As StockReportProductList = CustomisedManager.CyviTiaStockReporter(form)
        Dim p1 As StockReportProduct = stock(0)
        ' Order 3 at noon seven days ago is outside the seven-day window, so SevenDays is 1 + 2;
        ' order 3's 3 gives 6 for fourteen days and order 4's 4 gives 10 for thirty; order 5,
        ' before the From date, is not in TotalSold.
        Assert.Equal({3, 6, 10, 10}, {p1.SevenDays, p1.FourteenDays, p1.ThirtyDays, p1.TotalSold})
        Assert.Equal({20, 60}, {p1.StockOnHand, p1.SellOutDays}) ' 20 at 10 per 30 days
        ' 10 × 1250 gives 125.00 and 1 × 800 gives 8.00; P3, with no sales, has no revenue value.
        Assert.Equal({"125.00", "8.00", Nothing}, stock.Select(Function(s) s.TotalSalesRevenue))
        ' P2's 5 in stock at 1 per 30 days lasts 150 days; P3 sold nothing and gets 0.
        Assert.Equal({150, 0}, {stock(1).SellOutDays, stock(2).SellOutDays})
        form.dtpStockReportToDate.Value = Date.Today.AddDays(-3) ' the windows end with the to-date
        p1 = CustomisedManager.CyviTiaStockReporter(form)(0)
        ' Ending three days back, the seven-day window holds orders 2 and 3 (2 + 3 = 5), and order
        ' 1 leaves TotalSold too: 2 + 3 + 4 = 9.
        Assert.Equal({5, 9}, {p1.SevenDays, p1.TotalSold})
        form.Close()
    End Sub

    <Fact>
    Public Sub SalesReportFilterKeepsPaidOrdersOfTheSavedReferencesAndSizesComponents()
        Dim site As TestSite = NewShop()
        ' Order 1 holds P2; order 2 has only P1 and its component; order 3 is unpaid and order 4
        ' is for P3.
        AddOrder(site, 1, "N", 10, 1, 1, "P1 1", "P1-38 1 10", "P2 2")
        AddOrder(site, 2, "N", 10, 2, 1, "P1 2", "P1-38 2 20")
        AddOrder(site, 3, "N", 2, 3, 2, "P1 4")
        AddOrder(site, 4, "N", 10, 3, 3, "P3 5")
        AddOrder(site, 5, "N", 10, 40, 3, "P1 7")  ' before the range
        Dim form As CyviTiaForm = Reports(site, "P2")
        form.lblProdRefSummary.Text = "P3"
        Saved.prodRefString = "P2" ' the filter reads the saved list, not the label
        Dim describe = Function() String.Join(", ", CustomisedManager.CyviTiaSalesReport(form).Select(Function(s) s.ProdRef & " " & s.Qty & " " & s.Total & s.Size))
        ' The two P1 lines with P1-38 components join under P1-38, quantity 1 + 2 and total 100 +
        ' 200; unpaid order 3 is still listed, and order 5 falls before the range.
        Assert.Equal("P1-38 3 300 38, P2 2 200, P1 4 400, P3 5 500", describe())
        form.cbxSalesReportFilter.Checked = True
        ' With the filter only order 1, the one holding a saved reference, remains, with all its
        ' lines.
        Assert.Equal("P1-38 1 100 38, P2 2 200", describe())
        form.Close()
    End Sub
#End Region

End Class
