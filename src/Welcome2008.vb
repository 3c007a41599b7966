' A startup licensing form that decides whether the product may run as a trial, must be activated,
' or is already activated. On load it closes at once for an activated product. If a trial is
' registered, it runs three clock-rollback checks and then shows the remaining days or blocks the
' trial. Continue trial gets a trial key, from the web service when a network is up or from
' configuration otherwise, then decrypts, registers and stores it and closes. Activation either
' opens a browser page built from an encrypted order ID or checks a typed key. The Closing handler
' turns the button used into PdfCommon.endProduct, and failures are logged through WriteFile.
Imports LicenseDNA
Public Class Welcome2008
    Dim BActivate As Boolean = False
    Dim productWebsite As String = System.Configuration.ConfigurationSettings.AppSettings("productwebsite")
    ''' <summary>
    ''' The setting is converted to Integer implicitly, so a non-numeric value throws while the form
    ''' is being constructed, before Load runs.
    ''' </summary>
    Dim productId As Integer = System.Configuration.ConfigurationSettings.AppSettings("productId")
    Dim sproductname As String = System.Configuration.ConfigurationSettings.AppSettings("productname")
    Dim DownloadURL As String = System.Configuration.ConfigurationSettings.AppSettings("DownLoadURL")
    Dim imagename As String = System.Configuration.ConfigurationSettings.AppSettings("imagename")
    Dim copyright As String = System.Configuration.ConfigurationSettings.AppSettings("copyright")
    Dim user As String = System.Configuration.ConfigurationSettings.AppSettings("User")
    Dim newEXEName As String
    Dim OKToClose As Boolean = True
    Dim sClose As Boolean = False
    Dim i As Integer
    Dim exc As Exception

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' These helpers are created with the form and are used by every licensing handler below.
    ''' </summary>
    Private remotewebservice As New LicenseDNAWebService.Service1
    Private objLicenseDNADLL As LicenseKeyManagement = New LicenseKeyManagement()
    ''' <summary>
    ''' This is the folder of the entry assembly. The log, the logo and the linked files are all
    ''' resolved against it.
    ''' </summary>
    Private Function ApplicationPath() As String

        Dim sFilePath As String
        Dim sPath As String

        sPath = System.Reflection.Assembly.GetEntryAssembly.Location
        sFilePath = System.IO.Path.GetDirectoryName(sPath)
        Return sFilePath
    End Function
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim sFilePath As String
        Dim sFilePath2 As String

        sFilePath2 = ApplicationPath() + "\"
        sFilePath = sFilePath2

        System.Diagnostics.Process.Start(sFilePath & "OrderNumber.JPG")
    End Sub
    ''' <summary>
    ''' An empty lblexp means Load found no registered trial, so this is a first run and a key must
    ''' be obtained. Otherwise the stored expiry is read back and its result is not used.
    ''' </summary>
    Private Sub btnContinueTrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinueTrial.Click
        Try

            PdfCommon.endProduct = True
            If lblexp.Text = "" Then

                If IsConnectedToInternet() = False Then
                    Dim s As String = System.Configuration.ConfigurationSettings.AppSettings("TrialKey")
                    Me.DecodeTrialKeyAndRegisterIntoMachine(objLicenseDNADLL.Decrypt(s))
                Else
                    Try
                        ' The web service is given the volume serial, product id and configured
                        ' user. Any failure in this call falls back to the trial key from
                        ' configuration.
                        Me.DecodeTrialKeyAndRegisterIntoMachine(objLicenseDNADLL.Decrypt(remotewebservice.GetSingleTrialKeyAndReportTrialEvent(objLicenseDNADLL.GetVolumeSerial(), productId, user)))
                    Catch ex As Exception
                        Dim s As String = System.Configuration.ConfigurationSettings.AppSettings("TrialKey")
                        Me.DecodeTrialKeyAndRegisterIntoMachine(objLicenseDNADLL.Decrypt(s))
                    End Try
                End If
            Else
                ReadTrialParametersFromSystem(productId)
            End If
            ' The last-access date is written on every successful continue. The
            ' WasClockedMovedBackSinceLastUse check in Load takes the current time to compare
            ' with.
            objLicenseDNADLL.WriteLastAccessDate(productId, DateTime.Now)
            OKToClose = True
            Me.Close()
        Catch ex As Exception
            Me.WriteFile(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites (does not append) log&lt;productId&gt;.txt next to the executable, for example
    ''' log12.txt for product 12. It writes four lines (time, message, source, stack trace), then
    ''' shows an error box. It always returns False.
    ''' </summary>
    Public Function WriteFile(ByVal ex As Exception) As Boolean
        Dim sFilePath As String
        Dim sFilePath2 As String
        Dim i As Integer
        Dim sText(4) As String


        Const sFileName As String = "log"
        Dim s As String
        s = sFileName + productId.ToString + ".txt"
        sFilePath2 = ApplicationPath() + "\"
        sFilePath = sFilePath2 + s
        sText(0) = DateTime.Now.ToString
        sText(1) = "Message" + ex.Message
        sText(2) = "Source" + ex.Source
        sText(3) = "Track" + ex.StackTrace

        Dim objWrite As New System.IO.StreamWriter(sFilePath, False)
        ' Only indices 0 to 3 are filled and written, although the array has five slots.
        For i = 0 To 3
            objWrite.WriteLine(sText(i))
        Next
        objWrite.Close()
        MsgBox("An Error was occured, Log file has been written, please contact the Product Manufacturer for more help and close the application", MsgBoxStyle.Critical, "Error")
        Return False
    End Function
    Shared Function IsConnectedToInternet() As Boolean
        ' This only reports whether a network connection is up, not whether a server can be
        ' reached.
        Return System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable()
    End Function
    ''' <summary>
    ''' Splitting gives a single array, and it is wrapped in an ArrayList of one item, so the loop
    ''' body runs once. The last three '|' fields are read as days, then two more integers. Field 1
    ''' is passed on as the key identifier. A key with fewer than three fields gives a negative
    ''' index, which is caught and logged.
    ''' </summary>
    Private Function DecodeTrialKeyAndRegisterIntoMachine(ByVal sKeyDecoded As String)
        Dim tminus As Integer
        Dim inote As Integer
        Dim idaystoUse As Integer
        Dim arrayElements As New ArrayList
        Dim elementsCount As Integer
        Dim sKeyElements As String()
        Try
            arrayElements.Add(sKeyDecoded.Split("|"c))
            For Each sKeyElements In arrayElements
                elementsCount = sKeyElements.Length
                ' For a key ending "...|30|x|y", idaystoUse is 30, and x and y must also parse as
                ' integers or CInt throws.
                idaystoUse = CInt(sKeyElements(elementsCount - 3))
                tminus = CInt(sKeyElements(elementsCount - 2))
                inote = CInt(sKeyElements(elementsCount - 1))

                lblexp.Text = "Free Trial Period Expires In: " + idaystoUse.ToString + " days"
                Try
                    ' A failure to register the key is swallowed, so the expiration date below is
                    ' still stored.
                    objLicenseDNADLL.RegisterTrialKeyInUserMachine(sKeyDecoded, sKeyElements(1))
                Catch ex As Exception

                End Try
                Dim d As Date = DateTime.Now
                ' One extra day is added. With 30 days, the expiry is now+31 days, so
                ' ReadExpiryDate right afterwards truncates to 30 and matches the label set above.
                Dim d2 As Date = d.AddDays(idaystoUse + 1)
                objLicenseDNADLL.StoreExpirationDateForTrialVersion(d2, sKeyElements(1))

            Next
        Catch ex As Exception
            Me.WriteFile(ex)
        End Try
    End Function
    Private Function ReadTrialParametersFromSystem(ByVal iproductId As Integer) As String
        Return objLicenseDNADLL.ReturnExpiryDate(iproductId.ToString)
    End Function
    Private Sub btnbuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbuy.Click
        System.Diagnostics.Process.Start(productWebsite)
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim sFilePath As String
        Dim sFilePath2 As String

        sFilePath2 = ApplicationPath() + "\"
        sFilePath = sFilePath2

        System.Diagnostics.Process.Start(sFilePath & "terms.rtf")
    End Sub
    ''' <summary>
    ''' Both a network and a non-empty order number are required before the browser is opened with
    ''' the encrypted product/order ID.
    ''' </summary>
    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        If IsConnectedToInternet() = False Then
            MsgBox("This Requires Internet connection", 64, "No Connection")
        Else
            Try

                If txtOrderNumber.Text = "" Then
                    MsgBox("Please provide Order number that we have provided you in email at time of purchase, if you are not the person who purchased it, then contact your company or relevant person", 64, "Order Number is Required")
                Else

                    Dim sActivateCode As String = objLicenseDNADLL.GenerateEncryptedIDNumber(productId, Trim(txtOrderNumber.Text))
                    Dim sUrl As String = ("http://www.licensedna.com/Ver2008/Publisher/Support/GetActivationCode.aspx?enc=" + sActivateCode)
                    Diagnostics.Process.Start(sUrl)
                End If

            Catch ex As Exception
                Me.WriteFile(ex)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' checkIfMachineCodeMatches returns a status string. Only "PASS" registers the unlimited
    ''' version and closes. Other strings are shown to the user, and those starting with "Error" get
    ''' an information icon.
    ''' </summary>
    Private Sub btnactivatemanual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnactivatemanual.Click
        Dim s As String
        If txtLicenseKey.Text = "" Then
            MsgBox("Please provide Activation key that we have provided you online", 64, "Valiation Required")
            Exit Sub
        End If
        s = objLicenseDNADLL.checkIfMachineCodeMatches(txtLicenseKey.Text, productId)
        Select Case s
            Case "MISMATCH_PRODUCT"
                MsgBox("We can not activate this product, this product code is not valid for this product", 16, "Product and Product code mismatched")
            Case "INVALID_CODE"
                MsgBox("We can not activate this product, Code is not valid", 16, "Invalid Product Code")
            Case "PASS"
                MsgBox("Product ACTIVATED", 48, "PASS")
                objLicenseDNADLL.RegisterUnlimitedVersion(txtLicenseKey.Text, productId.ToString)
                OKToClose = True
                ' BActivate makes the Closing handler clear PdfCommon.endProduct instead of
                ' toggling it.
                BActivate = True
                Me.Close()
            Case Else
                If s.StartsWith("Error") Then
                    MsgBox(s, 64, "ERROR")
                Else
                    MsgBox(s)
                End If
        End Select

    End Sub
    ''' <summary>
    ''' This reads the last access time, not the creation time, of winlad&lt;id&gt;.sys in the
    ''' system directory, for example winlad7.sys. A time later than now is treated as the clock
    ''' having been moved back. If the file is missing, FileInfo reports a 1601 date, so the result
    ''' is False. An exception is logged and the function returns False by default.
    ''' </summary>
    Public Function TocompareCreationDate(ByVal iProductId As String) As Boolean
        Try
            Dim sFileName As String = "winlad" + iProductId + ".sys"
            Dim sFileNamepath As String
            sFileNamepath = System.Environment.SystemDirectory + "\" + sFileName
            Dim objfileInfo As New System.IO.FileInfo(sFileNamepath)
            Dim oCreationTime As DateTime = objfileInfo.LastAccessTime
            If DateTime.Compare(oCreationTime, DateTime.Now) > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Me.WriteFile(ex)
        End Try
    End Function
    Private Sub Welcome2008_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim sFilePath As String
            Dim sFilePath2 As String
            sFilePath2 = ApplicationPath() + "\"
            sFilePath = sFilePath2
            ProductLogo.Image = Image.FromFile(System.IO.Path.Combine(ApplicationPath(), "pdfsplitter.gif"))
            lblProductname.Text = sproductname
            lblcopyright.Text = copyright
            ' An activated product skips the whole form by closing during Load.
            If objLicenseDNADLL.CheckIfProductIsInActivatedMode(productId.ToString) Then
                OKToClose = True
                Me.Close()
            ElseIf objLicenseDNADLL.CheckIfTrialKeyWasRegistered(productId.ToString) Then
                ' The three rollback checks run in order, and the first one that is True disables
                ' Continue trial and shows the close button. Only when all three pass is the
                ' remaining time read.
                If TocompareCreationDate(productId) Then
                    lblexp.Text = "Clock was moved back, Access to Trial version denied"
                    btnContinueTrial.Enabled = False
                    btnclose.Visible = True
                ElseIf objLicenseDNADLL.IsDateReversed(productId) Then
                    lblexp.Text = "Clock was moved back, Access to Trial version denied"
                    btnContinueTrial.Enabled = False
                    btnclose.Visible = True
                ElseIf objLicenseDNADLL.WasClockedMovedBackSinceLastUse(productId, DateTime.Now) Then
                    lblexp.Text = "Clock was moved back, Access to Trial version denied"
                    btnContinueTrial.Enabled = False
                    btnclose.Visible = True
                Else
                    Dim senddata As String
                    senddata = ReadExpiryDate(productId)
                    If senddata = "Product Expired" Then
                        lblexp.Text = "Product Expired"
                        btnContinueTrial.Enabled = False
                        btnclose.Visible = True
                    Else
                        ' Substring(0) returns the whole string, so the label shows the day count
                        ' exactly as ReadExpiryDate returned it.
                        lblexp.Text = "Trial Expires In: " + senddata.Substring(0) + " days"
                    End If
                End If
            End If
        Catch ex As Exception
            Me.WriteFile(ex)
        End Try
    End Sub
    ''' <summary>
    ''' TimeSpan.Days truncates the fraction. An expiry 2.5 days away gives "2", and one 0.9 days
    ''' away gives 0, which is reported as "Product Expired", as is any past date. An exception is
    ''' logged and the function returns Nothing.
    ''' </summary>
    Private Function ReadExpiryDate(ByVal iproductId As Integer) As String
        Try
            Dim ts As TimeSpan = CDate(objLicenseDNADLL.ReturnExpiryDate(iproductId.ToString)).Subtract(DateTime.Now)
            Dim tstring As Integer = CInt(ts.Days.ToString)
            If tstring = 0 Or tstring < 0 Then
                Return "Product Expired"
            Else
                Return tstring.ToString
            End If
        Catch ex As Exception
            Me.WriteFile(ex)
        End Try
    End Function
    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        ' Closing toggles this flag, so setting it False here ends up as True after the close.
        PdfCommon.endProduct = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' When not activated, endProduct is flipped. Continue trial sets it True before closing, so it
    ''' ends False. The close button sets it False, so it ends True. Any other close flips whatever
    ''' value it had.
    ''' </summary>
    Private Sub Welcome2008_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If OKToClose = False Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
        If BActivate = True Then
            PdfCommon.endProduct = False
        Else
            If PdfCommon.endProduct = True Then
                PdfCommon.endProduct = False
            Else
                PdfCommon.endProduct = True
            End If
        End If
    End Sub
    Private Sub Welcome2008_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
    End Sub
End Class
