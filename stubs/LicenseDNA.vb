' Stand-in for the LicenseDNA licensing library, which no registry serves. It never activates and
' holds no key material: Decrypt yields no key, and every activation code is refused. What the
' program stores per product (trial key, expiry, last access) is kept for real under
' HKEY_CURRENT_USER\Software\LicenseDNA\<product id>.
Imports System.Globalization
Imports Microsoft.Win32

Namespace LicenseDNA

    Public Class LicenseKeyManagement

        Private Shared Sub Store(productId As Object, name As String, value As String)
            Using key = Registry.CurrentUser.CreateSubKey("Software\LicenseDNA\" & CStr(productId))
                key.SetValue(name, value)
            End Using
        End Sub

        ''' <summary>The stored value, or Nothing where none was stored.</summary>
        Private Shared Function Stored(productId As Object, name As String) As String
            Using key = Registry.CurrentUser.CreateSubKey("Software\LicenseDNA\" & CStr(productId))
                Return CStr(key.GetValue(name))
            End Using
        End Function

        Private Shared Sub StoreDate(productId As Object, name As String, value As Date)
            Store(productId, name, value.ToString("o", CultureInfo.InvariantCulture))
        End Sub

        ''' <summary>The stored date, or Nothing where none was stored.</summary>
        Private Shared Function StoredDate(productId As Object, name As String) As Date?
            Dim value = Stored(productId, name)
            If value Is Nothing Then Return Nothing
            Return Date.Parse(value, CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind)
        End Function

        ''' <summary>No key material is held here, so no text decrypts to a key.</summary>
        Public Function Decrypt(text As String) As String
            Return ""
        End Function

        ''' <summary>This machine's own id.</summary>
        Public Function GetVolumeSerial() As String
            Return Environment.MachineName
        End Function

        ''' <summary>Encodes the product id and order number for the activation address; no secret in it.</summary>
        Public Function GenerateEncryptedIDNumber(productId As Integer, orderNumber As String) As String
            Return Uri.EscapeDataString(Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(productId & "|" & orderNumber)))
        End Function

        ''' <summary>Every activation code is refused.</summary>
        Public Function checkIfMachineCodeMatches(activationKey As String, productId As Integer) As String
            Return "INVALID_CODE"
        End Function

        Public Sub RegisterUnlimitedVersion(activationKey As String, productId As String)
            Store(productId, "Activated", activationKey)
        End Sub

        Public Function CheckIfProductIsInActivatedMode(productId As String) As Boolean
            Return Stored(productId, "Activated") IsNot Nothing
        End Function

        Public Sub RegisterTrialKeyInUserMachine(trialKey As String, productId As String)
            Store(productId, "TrialKey", trialKey)
            StoreDate(productId, "TrialRegistered", Date.Now)
        End Sub

        Public Function CheckIfTrialKeyWasRegistered(productId As String) As Boolean
            Return Stored(productId, "TrialKey") IsNot Nothing
        End Function

        Public Sub StoreExpirationDateForTrialVersion(expiry As Date, productId As String)
            StoreDate(productId, "Expiry", expiry)
        End Sub

        Public Function ReturnExpiryDate(productId As String) As Date
            Return StoredDate(productId, "Expiry").Value
        End Function

        Public Sub WriteLastAccessDate(productId As Integer, accessed As Date)
            StoreDate(productId, "LastAccess", accessed)
        End Sub

        ''' <summary>True when now is earlier than the last access.</summary>
        Public Function WasClockedMovedBackSinceLastUse(productId As Integer, now As Date) As Boolean
            Dim lastAccess = StoredDate(productId, "LastAccess")
            Return lastAccess.HasValue AndAlso now < lastAccess.Value
        End Function

        ''' <summary>True when now is earlier than the moment the trial was registered.</summary>
        Public Function IsDateReversed(productId As Integer) As Boolean
            Dim registered = StoredDate(productId, "TrialRegistered")
            Return registered.HasValue AndAlso Date.Now < registered.Value
        End Function
    End Class

End Namespace
