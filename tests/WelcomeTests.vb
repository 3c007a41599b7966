Imports LicenseDNA

''' <summary>The welcome dialog's trial and activation checks, with the trial state set only here.</summary>
Public Class WelcomeTests
    Implements IDisposable

    ''' <summary>
    ''' Reads and writes the same per-product values, under product 101, that the welcome dialog
    ''' checks.
    ''' </summary>
    Private ReadOnly licensing As New LicenseKeyManagement

    Public Sub New()
        ' A trial key, expiry or last access left by another test or an earlier run would change
        ' what the dialog shows, so they are removed before and after each test.
        ClearTrial()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ClearTrial()
    End Sub

    ''' <summary>A welcome dialog loaded over a trial registered here with the given expiry.</summary>
    Private Function WelcomeForTrial(expiry As Date) As Welcome2008
        ' The key is registered before the expiry, and both are set before the dialog loads;
        ' loading must open no message box.
        licensing.RegisterTrialKeyInUserMachine("trial", "101")
        licensing.StoreExpirationDateForTrialVersion(expiry, "101")
        Dim welcome As New Welcome2008
        Assert.Empty(Run(Sub() welcome.Show()))
        Return welcome
    End Function

    <Fact>
    Public Sub ProgramOpensBehindTheWelcomeDialog()
        Dim menu As New frmMenu, shown As Welcome2008 = Nothing
        ' Showing the menu opens the welcome dialog, which is answered by continuing the trial;
        ' the test then expects one message about a written log and a log101.txt file.
        Dim messages = Run(Sub() menu.Show(),
            Sub(welcome)
                shown = CType(welcome, Welcome2008)
                shown.btnContinueTrial.PerformClick()
            End Sub)
        Assert.Equal("PDF Splitter and Merger", shown.lblProductname.Text)
        Assert.NotNull(shown.ProductLogo.Image)
        Assert.Equal(1, messages.Count)
        Assert.StartsWith("An Error was occured, Log file has been written", messages(0))
        Assert.True(IO.File.Exists("log101.txt"))
        Dim child = CType(menu.MdiChildren.Single(), Form1)
        Assert.Same(child.TabSplit, child.TabControl.SelectedTab)
        menu.mnuabout.PerformClick()
        Dim about = menu.MdiChildren.OfType(Of frmabout)().Single()
        Assert.Equal("Trial License", about.lblLicenseInfo.Text)
        Assert.True(about.btnBuy.Visible)
        menu.Dispose()
    End Sub

    <Fact>
    Public Sub TrialShowsTheDaysLeft()
        ' The extra hour keeps the gap above ten whole days despite the time spent before the
        ' dialog loads.
        Dim welcome = WelcomeForTrial(Date.Now.AddDays(10).AddHours(1))
        Assert.Equal("Trial Expires In: 10 days", welcome.lblexp.Text)
        Assert.True(welcome.btnContinueTrial.Enabled)
        welcome.Dispose()
    End Sub

    <Fact>
    Public Sub ExpiredTrialOnlyCloses()
        Dim welcome = WelcomeForTrial(Date.Now.AddDays(-1))
        Assert.Equal("Product Expired", welcome.lblexp.Text)
        Assert.False(welcome.btnContinueTrial.Enabled)
        Assert.True(welcome.btnclose.Visible)
        welcome.btnclose.PerformClick()
        ' Closing the expired dialog sets the shared endProduct flag, which is reset here so later
        ' tests start without it.
        Assert.True(PdfCommon.endProduct)
        PdfCommon.endProduct = False
    End Sub

    <Fact>
    Public Sub ClockMovedBackDeniesTheTrial()
        ' A last access one day ahead puts now earlier than it; the expiry is ten days away, so
        ' only the clock check can deny the trial.
        licensing.WriteLastAccessDate(101, Date.Now.AddDays(1))
        Dim welcome = WelcomeForTrial(Date.Now.AddDays(10))
        Assert.Equal("Clock was moved back, Access to Trial version denied", welcome.lblexp.Text)
        Assert.False(welcome.btnContinueTrial.Enabled)
        welcome.Dispose()
    End Sub

    <Fact>
    Public Sub ActivationIsRefused()
        Dim welcome = WelcomeForTrial(Date.Now.AddDays(10))
        Assert.StartsWith("Please provide Order number", Run(Sub() welcome.btnActivate.PerformClick()).Single())
        Assert.StartsWith("Please provide Activation key", Run(Sub() welcome.btnactivatemanual.PerformClick()).Single())
        welcome.txtLicenseKey.Text = "1234-5678"
        ' checkIfMachineCodeMatches refuses every code, so a typed key gets the refusal and
        ' nothing is stored as activated.
        Assert.Equal({"We can not activate this product, Code is not valid"}, Run(Sub() welcome.btnactivatemanual.PerformClick()))
        Assert.False(licensing.CheckIfProductIsInActivatedMode("101"))
        welcome.Dispose()
    End Sub
End Class
