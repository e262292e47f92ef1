Imports System.Management
Imports Microsoft.Win32
Imports System.Environment
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography

''' <summary>
''' Shared helpers that read and write the application's My.Settings values, encrypt and decrypt
''' stored passwords, and resolve or create the program's folders under the user's documents (or
''' configured download) directory; none of these members persist My.Settings themselves, so callers
''' must call save afterwards.
''' </summary>
Public Class Settings

    ''' <summary>
    ''' When abilitato is True, all six proxy values are stored and the password is kept only in
    ''' encrypted Base64 form; when False, every proxy field is blanked so no earlier proxy
    ''' credentials remain in the settings.
    ''' </summary>
    Public Shared Sub setProxyParameters(ByVal abilitato As Boolean, ByVal utente As String, ByVal password As String, ByVal domain As String, ByVal server As String, ByVal port As String)
        If abilitato Then
            My.Settings.ProxyEnabled = True
            My.Settings.ProxyUserName = utente
            ' Stores the cipher text, so getProxyPassword must be used to read the plain password
            ' back.
            My.Settings.ProxyPassword = EncryptString128Bit(password, getEncryptKey())
            My.Settings.ProxyDomain = domain
            My.Settings.ProxyServer = server
            My.Settings.ProxyPort = port
        Else
            My.Settings.ProxyEnabled = False
            My.Settings.ProxyUserName = ""
            My.Settings.ProxyPassword = ""
            My.Settings.ProxyDomain = ""
            My.Settings.ProxyServer = ""
            My.Settings.ProxyPort = ""
        End If
    End Sub

    ''' <summary>
    ''' Returns the encrypted form of a password without storing it; the caller assigns the result
    ''' to the setting it needs.
    ''' </summary>
    Public Shared Function setProxyPassword(ByVal password As String) As String
        Return EncryptString128Bit(password, getEncryptKey())
    End Function

    ''' <summary>
    ''' Decrypts with the same key from getEncryptKey that setProxyParameters and setProxyPassword
    ''' use; a value encrypted with a different key would not decrypt to the original text.
    ''' </summary>
    Public Shared Function getProxyPassword() As String
        Return DecryptString128Bit(My.Settings.ProxyPassword, getEncryptKey)
    End Function


    ''' <summary>
    ''' Stores the login name and auto-logon flag as given and the password encrypted, so
    ''' getPassword is the matching reader.
    ''' </summary>
    Public Shared Sub setLoginParameters(ByVal username As String, ByVal password As String, ByVal automaticLogon As Boolean)
        My.Settings.Username = username
        My.Settings.Password = EncryptString128Bit(password, getEncryptKey())
        My.Settings.AutomaticLogon = automaticLogon
    End Sub

    ''' <summary>
    ''' Copies one preset group of control sizes and locations into the Sel settings the forms read;
    ''' only "Medio" and "Grande" are recognised, and any other value leaves every Sel setting
    ''' unchanged.
    ''' </summary>
    Public Shared Sub setControlsSize(ByVal Dimensione As String)
        If Dimensione = "Medio" Then
            My.Settings.FrmLogin_txt_SelSize = My.Settings.FrmLogin_txt_MedioSize
            My.Settings.FrmLogin_txtEmail_SelLocation = My.Settings.FrmLogin_txtEmail_MedioLocation
            My.Settings.FrmLogin_txtPassword_SelLocation = My.Settings.FrmLogin_txtPassword_MedioLocation
            My.Settings.FrmMain_SelTreeRowSize = My.Settings.FrmMain_MedioRowSize
            My.Settings.FrmSettings_txtUsername_SelSize = My.Settings.FrmSettings_txtUsername_MedioSize
            My.Settings.FrmSettings_txtUsername_SelLocation = My.Settings.FrmSettings_txtUsername_MedioLocation
            My.Settings.FrmSettings_txtPassword_SelSize = My.Settings.FrmSettings_txtPassword_MedioSize
            My.Settings.FrmSettings_txtPassword_SelLocation = My.Settings.FrmSettings_txtPassword_MedioLocation
            My.Settings.FrmSettings_txtProxyServer_SelSize = My.Settings.FrmSettings_txtProxyServer_MedioSize
            My.Settings.FrmSettings_txtProxyServer_SelLocation = My.Settings.FrmSettings_txtProxyServer_MedioLocation
            My.Settings.FrmSettings_txtProxyPort_SelSize = My.Settings.FrmSettings_txtProxyPort_MedioSize
            My.Settings.FrmSettings_txtProxyPort_SelLocation = My.Settings.FrmSettings_txtProxyPort_MedioLocation
            My.Settings.FrmSettings_txtProxyDomain_SelSize = My.Settings.FrmSettings_txtProxyDomain_MedioSize
            My.Settings.FrmSettings_txtProxyDomain_SelLocation = My.Settings.FrmSettings_txtProxyDomain_MedioLocation
            My.Settings.FrmSettings_txtProxyUsername_SelSize = My.Settings.FrmSettings_txtProxyUsername_MedioSize
            My.Settings.FrmSettings_txtProxyUsername_SelLocation = My.Settings.FrmSettings_txtProxyUsername_MedioLocation
            My.Settings.FrmSettings_txtProxyPassword_SelSize = My.Settings.FrmSettings_txtProxyPassword_MedioSize
            My.Settings.FrmSettings_txtProxyPassword_SelLocation = My.Settings.FrmSettings_txtProxyPassword_MedioLocation
        ElseIf Dimensione = "Grande" Then
            My.Settings.FrmLogin_txt_SelSize = My.Settings.FrmLogin_txt_GrandeSize
            My.Settings.FrmLogin_txtEmail_SelLocation = My.Settings.FrmLogin_txtEmail_GrandeLocation
            My.Settings.FrmLogin_txtPassword_SelLocation = My.Settings.FrmLogin_txtPassword_GrandeLocation
            My.Settings.FrmMain_SelTreeRowSize = My.Settings.FrmMain_GrandeTreeRowSize
            My.Settings.FrmSettings_txtUsername_SelSize = My.Settings.FrmSettings_txtUsername_GrandeSize
            My.Settings.FrmSettings_txtUsername_SelLocation = My.Settings.FrmSettings_txtUsername_GrandeLocation
            My.Settings.FrmSettings_txtPassword_SelSize = My.Settings.FrmSettings_txtPassword_GrandeSize
            My.Settings.FrmSettings_txtPassword_SelLocation = My.Settings.FrmSettings_txtPassword_GrandeLocation
            My.Settings.FrmSettings_txtProxyServer_SelSize = My.Settings.FrmSettings_txtProxyServer_GrandeSize
            My.Settings.FrmSettings_txtProxyServer_SelLocation = My.Settings.FrmSettings_txtProxyServer_GrandeLocation
            My.Settings.FrmSettings_txtProxyPort_SelSize = My.Settings.FrmSettings_txtProxyPort_GrandeSize
            My.Settings.FrmSettings_txtProxyPort_SelLocation = My.Settings.FrmSettings_txtProxyPort_GrandeLocation
            My.Settings.FrmSettings_txtProxyDomain_SelSize = My.Settings.FrmSettings_txtProxyDomain_GrandeSize
            My.Settings.FrmSettings_txtProxyDomain_SelLocation = My.Settings.FrmSettings_txtProxyDomain_GrandeLocation
            My.Settings.FrmSettings_txtProxyUsername_SelSize = My.Settings.FrmSettings_txtProxyUsername_GrandeSize
            My.Settings.FrmSettings_txtProxyUsername_SelLocation = My.Settings.FrmSettings_txtProxyUsername_GrandeLocation
            My.Settings.FrmSettings_txtProxyPassword_SelSize = My.Settings.FrmSettings_txtProxyPassword_GrandeSize
            My.Settings.FrmSettings_txtProxyPassword_SelLocation = My.Settings.FrmSettings_txtProxyPassword_GrandeLocation
        End If
    End Sub

    ''' <summary>
    ''' Maps the Colori setting to a font size, colour pair and control-size preset: presets come in
    ''' groups of three sharing colours (Colori1-3 black on white, 4-6 white on black, 7-9 red on
    ''' black, 10-12 yellow on black), with font size cycling Medio, Grande, Grandissimo inside each
    ''' group.
    ''' </summary>
    Public Shared Sub setColor()
        ' For example Colori6 gives Grandissimo text, white on black; Grandissimo font uses the
        ' "Grande" control layout because setControlsSize has no larger preset, and an unknown
        ' Colori value changes nothing.
        If My.Settings.Colori = "Colori1" Then
            My.Settings.SelFontSize = My.Settings.Medio
            My.Settings.SelBackColor = My.Settings.Bianco
            My.Settings.SelForeColor = My.Settings.Nero
            Settings.setControlsSize("Medio")
        ElseIf My.Settings.Colori = "Colori2" Then
            My.Settings.SelFontSize = My.Settings.Grande
            My.Settings.SelBackColor = My.Settings.Bianco
            My.Settings.SelForeColor = My.Settings.Nero
            Settings.setControlsSize("Grande")
        ElseIf My.Settings.Colori = "Colori3" Then
            My.Settings.SelFontSize = My.Settings.Grandissimo
            My.Settings.SelBackColor = My.Settings.Bianco
            My.Settings.SelForeColor = My.Settings.Nero
            Settings.setControlsSize("Grande")
        ElseIf My.Settings.Colori = "Colori4" Then
            My.Settings.SelFontSize = My.Settings.Medio
            My.Settings.SelBackColor = My.Settings.Nero
            My.Settings.SelForeColor = My.Settings.Bianco
            Settings.setControlsSize("Medio")
        ElseIf My.Settings.Colori = "Colori5" Then
            My.Settings.SelFontSize = My.Settings.Grande
            My.Settings.SelBackColor = My.Settings.Nero
            My.Settings.SelForeColor = My.Settings.Bianco
            Settings.setControlsSize("Grande")
        ElseIf My.Settings.Colori = "Colori6" Then
            My.Settings.SelFontSize = My.Settings.Grandissimo
            My.Settings.SelBackColor = My.Settings.Nero
            My.Settings.SelForeColor = My.Settings.Bianco
            Settings.setControlsSize("Grande")
        ElseIf My.Settings.Colori = "Colori7" Then
            My.Settings.SelFontSize = My.Settings.Medio
            My.Settings.SelBackColor = My.Settings.Nero
            My.Settings.SelForeColor = My.Settings.Rosso
            Settings.setControlsSize("Medio")
        ElseIf My.Settings.Colori = "Colori8" Then
            My.Settings.SelFontSize = My.Settings.Grande
            My.Settings.SelBackColor = My.Settings.Nero
            My.Settings.SelForeColor = My.Settings.Rosso
            Settings.setControlsSize("Grande")
        ElseIf My.Settings.Colori = "Colori9" Then
            My.Settings.SelFontSize = My.Settings.Grandissimo
            My.Settings.SelBackColor = My.Settings.Nero
            My.Settings.SelForeColor = My.Settings.Rosso
            Settings.setControlsSize("Grande")
        ElseIf My.Settings.Colori = "Colori10" Then
            My.Settings.SelFontSize = My.Settings.Medio
            My.Settings.SelBackColor = My.Settings.Nero
            My.Settings.SelForeColor = My.Settings.Giallo
            Settings.setControlsSize("Medio")
        ElseIf My.Settings.Colori = "Colori11" Then
            My.Settings.SelFontSize = My.Settings.Grande
            My.Settings.SelBackColor = My.Settings.Nero
            My.Settings.SelForeColor = My.Settings.Giallo
            Settings.setControlsSize("Grande")
        ElseIf My.Settings.Colori = "Colori12" Then
            My.Settings.SelFontSize = My.Settings.Grandissimo
            My.Settings.SelBackColor = My.Settings.Nero
            My.Settings.SelForeColor = My.Settings.Giallo
            Settings.setControlsSize("Grande")
        End If
    End Sub


    ''' <summary>
    ''' Same encryption as setProxyPassword; returns the cipher text for the caller to store.
    ''' </summary>
    Public Shared Function setPassword(ByVal password As String) As String
        Return EncryptString128Bit(password, getEncryptKey())
    End Function

    ''' <summary>
    ''' Reverses setLoginParameters, decrypting the stored login password with the shared key.
    ''' </summary>
    Public Shared Function getPassword() As String
        Return DecryptString128Bit(My.Settings.Password, getEncryptKey)
    End Function

    ''' <summary>
    ''' Encrypts the UTF-16 bytes of the text with Rijndael and returns the cipher bytes as Base64,
    ''' so the result can be kept in a string setting and later passed to DecryptString128Bit.
    ''' </summary>
    Private Shared Function EncryptString128Bit(ByVal vstrTextToBeEncrypted As String, ByVal vstrEncryptionKey As String) As String
        'define byte array to hold the encrypted result
        Dim ret() As Byte = Nothing
        'define byte array to hold the key
        Dim byKey() As Byte
        ' Fixed 16-byte IV matching one Rijndael block; it must stay identical to the IV in
        ' DecryptString128Bit, or decryption yields different bytes.
        Dim IV() As Byte = {&H79, &HF1, &HA, &H1, &H84, &H4A, &HB, &H27, &HFF, &H5B, &H2D, &H4E, &HE, &HD3, &H16, &H3E}

        Dim inputByteArray() As Byte

        Dim keyLength As Integer

        'create a memory stream
        Dim ms As New IO.MemoryStream()
        'create a CryptoStream using the memory stream and 
        'the Rijndael
        Dim cs As CryptoStream
        'remove NULLS
        vstrTextToBeEncrypted = StripNullCharacters(vstrTextToBeEncrypted)
        'convert to a byte array
        'this is something we have to do
        'in order to encrypt
        inputByteArray = System.Text.Encoding.Unicode.GetBytes(vstrTextToBeEncrypted.ToCharArray)

        ' Normalises the key to exactly 32 characters by truncating longer keys or right-padding
        ' shorter ones with "X"; a 10-character key gets 22 "X" characters appended, so byKey is
        ' always 32 bytes, which RijndaelManaged uses as a 256-bit key.
        keyLength = Len(vstrEncryptionKey)
        If keyLength >= 32 Then
            vstrEncryptionKey = Left(vstrEncryptionKey, 32)
        Else
            keyLength = Len(vstrEncryptionKey)
            Dim tempAns As Integer = 32 - keyLength
            vstrEncryptionKey = vstrEncryptionKey + StrDup(tempAns, "X")
        End If

        ' ASCII encoding gives one byte per character, keeping the 32-character key at 32 bytes;
        ' any non-ASCII character becomes "?" instead of changing the length.
        byKey = System.Text.Encoding.ASCII.GetBytes(vstrEncryptionKey.ToCharArray)
        ' RijndaelManaged defaults to a 128-bit block, CBC mode and PKCS7 padding, which both
        ' methods rely on by creating it the same way.
        Dim objRijndael As New System.Security.Cryptography.RijndaelManaged()


        Try
            cs = New CryptoStream(ms, _
            objRijndael.CreateEncryptor(byKey, IV), _
            CryptoStreamMode.Write)

            'write the byte array into the crypto stream
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            ' Writes the padded final block; without it the last block would be missing from ms.
            ' For example "abc" is 6 UTF-16 bytes, padded to one 16-byte block, giving a
            ' 24-character Base64 string.
            cs.FlushFinalBlock()

            ' The cipher bytes are copied out before the streams are closed.
            ret = ms.ToArray()
            ms.Close()
            cs.Close()
        Catch
        End Try

        'return the encrypted byte array as a string
        Return Convert.ToBase64String(ret)

    End Function

    ''' <summary>
    ''' Reverses EncryptString128Bit using the same key normalisation and IV, then decodes the bytes
    ''' as UTF-16 and removes null characters.
    ''' </summary>
    Private Shared Function DecryptString128Bit(ByVal vstrStringToBeDecrypted As String, ByVal vstrDecryptionKey As String) As String

        Dim IV As Byte() = {&H79, &HF1, &HA, &H1, &H84, &H4A, &HB, &H27, &HFF, &H5B, &H2D, &H4E, &HE, &HD3, &H16, &H3E}


        'define Rijndael objects
        Dim objRijndael As New System.Security.Cryptography.RijndaelManaged()
        Dim objMemoryStream As IO.MemoryStream
        Dim objCryptoStream As CryptoStream
        Dim byEncryptedString() As Byte
        Dim byKey() As Byte

        Dim keyLength As Integer

        'get byte array of encrypted string
        byEncryptedString = Convert.FromBase64String(vstrStringToBeDecrypted)

        ' Same 32-character truncation or "X" padding as the encrypt path, so both sides derive
        ' identical key bytes from the same input string.
        keyLength = Len(vstrDecryptionKey)

        If keyLength >= 32 Then
            vstrDecryptionKey = Left(vstrDecryptionKey, 32)

        Else
            keyLength = Len(vstrDecryptionKey)
            Dim tempAns As Integer = 32 - keyLength
            vstrDecryptionKey = vstrDecryptionKey + StrDup(tempAns, "X")
        End If

        byKey = System.Text.Encoding.ASCII.GetBytes(vstrDecryptionKey.ToCharArray)
        ' VB array bounds make this buffer one byte longer than the cipher text; since padded
        ' cipher text is never shorter than the plain bytes, the plain text always fits and unused
        ' positions stay zero, becoming null characters that StripNullCharacters removes on
        ' return.
        Dim byteTextToBeDecrypted() As Byte = New Byte(byEncryptedString.Length) {}
        objMemoryStream = New IO.MemoryStream(byEncryptedString)
        Try
            objCryptoStream = New CryptoStream(objMemoryStream, _
            objRijndael.CreateDecryptor(byKey, IV), _
            CryptoStreamMode.Read)

            ' Decrypted bytes are placed at the start of the buffer; positions past the plain text
            ' remain zero.
            objCryptoStream.Read(byteTextToBeDecrypted, 0, byteTextToBeDecrypted.Length)
            objCryptoStream.FlushFinalBlock()

            objMemoryStream.Close()
            objCryptoStream.Close()
        Catch
        End Try
        'convert byte array to string but remove any
        'NULL characters left in the buffer
        Return StripNullCharacters(System.Text.Encoding.Unicode.GetString(byteTextToBeDecrypted))

    End Function

    ''' <summary>
    ''' Returns the input with null characters removed, using 1-based InStr positions and rebuilding
    ''' the string around each match.
    ''' </summary>
    Private Shared Function StripNullCharacters(ByVal vstrStringWithNulls As String) As String

        Dim intPosition As Integer
        Dim strStringWithOutNulls As String

        intPosition = 1

        strStringWithOutNulls = vstrStringWithNulls

        Do While intPosition > 0
            ' Searches from the current position for the next null character; InStr returns 0 when
            ' none is left, which ends the loop.
            intPosition = InStr(intPosition, vstrStringWithNulls, vbNullChar)

            If intPosition > 0 Then
                ' Drops the single character at intPosition: for "ab" followed by a null, InStr
                ' gives 3, Left keeps "ab" and Right keeps 0 characters, giving "ab".
                strStringWithOutNulls = Left$(strStringWithOutNulls, intPosition - 1) _
                & Right$(strStringWithOutNulls, Len(strStringWithOutNulls) - intPosition)
            End If

            ' Stops once the search position lies past the end of the shortened string, as in the
            ' example where 3 exceeds the new length 2.
            If intPosition > strStringWithOutNulls.Length Then
                Exit Do
            End If
        Loop

        Return strStringWithOutNulls
    End Function

    ''' <summary>
    ''' Persists all pending My.Settings changes; returns True on success, or shows a message box
    ''' and returns False, so callers can check the result instead of catching exceptions.
    ''' </summary>
    Public Shared Function save() As Boolean
        Try
            My.Settings.Save()
            Return True
        Catch ex As Exception
            MsgBox("Errore in salvataggio della configurazione", MsgBoxStyle.Information, My.Settings.AppTitle)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the download folder path into the current user's registry, creating each key level
    ''' one at a time and reopening it with write access before creating the next.
    ''' </summary>
    Public Shared Sub setRegistryDownloadPath()
        Dim downloadDir As String = getMyDownloadDir()
        'the download path is saved as a string in:
        'HKCU/Software/VB and VBA Program Settings/cilpdwn/settings/downloads_path
        '(the keys are created if they do not exist)
        Dim yourKey As RegistryKey
        Dim yourKey2 As RegistryKey
        Dim yourKey3 As RegistryKey
        'HKCU/Software
        yourKey = Registry.CurrentUser.OpenSubKey("Software", True)
        ' CreateSubKey opens the key if it already exists, and the returned handle is closed at
        ' once because the key is reopened by path below.
        Try
            yourKey.CreateSubKey("VB and VBA Program Settings").Close()
        Catch ex As Exception

        End Try
        'HKCU/Software/VB and VBA Program Settings
        yourKey.Close()
        ' The first handle was closed above, so yourKey is reassigned here to the deeper key with
        ' write access.
        yourKey = Registry.CurrentUser.OpenSubKey("Software\VB and VBA Program Settings", True)
        Try
            yourKey.CreateSubKey("cilpdwn").Close()
        Catch ex As Exception

        End Try
        'HKCU/Software/VB and VBA Program Settings/cilpdwn
        yourKey2 = Registry.CurrentUser.OpenSubKey("Software\VB and VBA Program Settings\cilpdwn", True)
        'HKCU/Software/VB and VBA Program Settings/cilpdwn/settings
        Try
            ' The key is created as "Settings" and opened below as "settings"; registry key names
            ' are case-insensitive, so both refer to the same key.
            yourKey2.CreateSubKey("Settings").Close()
        Catch ex As Exception

        End Try
        yourKey3 = Registry.CurrentUser.OpenSubKey("Software\VB and VBA Program Settings\cilpdwn\settings", True)
        'sets the value
        yourKey3.SetValue("downloads_path", downloadDir)
        ' Handles are closed from the deepest key outward once the value has been written.
        yourKey3.Close()
        yourKey2.Close()
        yourKey.Close()
    End Sub

    Public Shared Function getMacAddress() As String
        Try
            Dim mc As New ManagementClass("Win32_NetworkAdapterConfiguration")
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            For Each mo As ManagementObject In moc
                ' Adapters without IP enabled are skipped, so disconnected or virtual adapters
                ' without an address do not supply the MAC.
                Dim status As Boolean = mo.Properties("IPEnabled").Value
                If status = True Then
                    Dim macAddress As String = mo.Properties("MACAddress").Value.ToString()
                    Dim ipAddress() As String = mo.Properties("IpAddress").Value
                    ' VB And does not short-circuit, so both conditions are evaluated for every
                    ' IP-enabled adapter.
                    If macAddress <> "" And ipAddress(0) <> "0.0.0.0" Then
                        Return macAddress.Replace(":", "-")
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any WMI failure returns the same fixed fallback string as finding no suitable
            ' adapter, so callers get a hyphenated six-pair value either way.
            Return "00-00-00-00-00-00"
        End Try
        Return "00-00-00-00-00-00"
    End Function

    ''' <summary>
    ''' Returns the MACAddress property of the first adapter WMI lists from Win32_NetworkAdapter,
    ''' without checking whether that adapter is enabled, or an empty string when the query returns
    ''' no adapters.
    ''' </summary>
    Private Shared Function oldMac() As String
        Dim result As String = ""
        Dim obj As ManagementObject

        Dim query As ManagementObjectSearcher = New ManagementObjectSearcher("Select * From Win32_NetworkAdapter")

        Dim resultset As ManagementObjectCollection = query.Get()

        ' Only the first enumerated adapter is read; Exit For leaves the loop right after it.
        For Each obj In resultset
            result = obj("MACAddress")
            Exit For
        Next

        query.Dispose()
        query = Nothing
        obj = Nothing

        Return result
    End Function

    ''' <summary>
    ''' Returns the single key string that every encrypt and decrypt call here uses, so values
    ''' stored in one session can be decrypted in another.
    ''' </summary>
    Public Shared Function getEncryptKey() As String
        Dim chiave As String
        chiave = "ENCRYPTION_KEY_PLACEHOLDER"
        Return chiave
    End Function

    ''' <summary>
    ''' Returns the application base directory of the current AppDomain, normally the folder the
    ''' executable was started from.
    ''' </summary>
    Public Shared Function getBasePath() As String
        Return AppDomain.CurrentDomain.SetupInformation.ApplicationBase
    End Function

    ''' <summary>
    ''' Returns the configured download directory, filling an empty setting with getMyDocumentsDir
    ''' on first use; the new value is only held in memory until save is called.
    ''' </summary>
    Public Shared Function getDownloadFileDir() As String
        If My.Settings.DownloadFileDir <> "" Then
            Return My.Settings.DownloadFileDir
        Else
            ' The setting is still empty at this point, so getMyDocumentsDir returns the user's
            ' Documents folder.
            My.Settings.DownloadFileDir = getMyDocumentsDir()
            Return My.Settings.DownloadFileDir
        End If

    End Function

    ''' <summary>
    ''' Despite the name, this prefers the configured DownloadFileDir and falls back to the
    ''' Documents folder only while that setting is empty, so every folder built on it moves with
    ''' DownloadFileDir.
    ''' </summary>
    Public Shared Function getMyDocumentsDir() As String
        If My.Settings.DownloadFileDir <> "" Then
            Return My.Settings.DownloadFileDir
        Else
            Return GetFolderPath(SpecialFolder.MyDocuments)
        End If

    End Function


    ''' <summary>
    ''' Builds and creates MyRalvevan\xml under the base from getMyDocumentsDir; with
    ''' DownloadFileDir set to D:\Data the result is D:\Data\MyRalvevan\xml.
    ''' </summary>
    Public Shared Function getMyXMLDir() As String
        'check to create my folder in documents
        If Not Directory.Exists(Settings.getMyDocumentsDir + "\MyRalvevan") Then
            ' The parent folder is created first; a creation failure makes the method return an
            ' empty string instead of a path.
            Try
                Directory.CreateDirectory(Settings.getMyDocumentsDir + "\MyRalvevan")
            Catch ex As Exception
                Return ""
            End Try
        End If
        'check to create xml folder in Mycilp
        If Not Directory.Exists(Settings.getMyDocumentsDir + "\MyRalvevan\xml") Then
            Try
                Directory.CreateDirectory(Settings.getMyDocumentsDir + "\MyRalvevan\xml")
            Catch ex As Exception
                Return ""
            End Try
        End If
        ' The base is read again here, so a change to DownloadFileDir between calls changes the
        ' returned path.
        Return Settings.getMyDocumentsDir + "\MyRalvevan\xml"
    End Function

    ''' <summary>
    ''' Same pattern as getMyXMLDir but for the MyRalvevan\downloaded folder, returning an empty
    ''' string if either level cannot be created.
    ''' </summary>
    Public Shared Function getMyDownloadDir() As String
        'check to create my folder in documents
        If Not Directory.Exists(Settings.getMyDocumentsDir + "\MyRalvevan") Then
            Try
                Directory.CreateDirectory(Settings.getMyDocumentsDir + "\MyRalvevan")
            Catch ex As Exception
                Return ""
            End Try
        End If
        'check to create download folder in Mycilp
        If Not Directory.Exists(Settings.getMyDocumentsDir + "\MyRalvevan\downloaded") Then
            Try
                Directory.CreateDirectory(Settings.getMyDocumentsDir + "\MyRalvevan\downloaded")
            Catch ex As Exception
                Return ""
            End Try
        End If
        Return Settings.getMyDocumentsDir + "\MyRalvevan\downloaded"
    End Function

    ''' <summary>
    ''' Appends subDir to the download folder and creates it; Directory.CreateDirectory also creates
    ''' missing parents and does nothing when the folder exists.
    ''' </summary>
    Public Shared Function getMyDownloadDir(subDir As String) As String
        Dim returnFolder As String = Settings.getMyDownloadDir & "\" & subDir
        ' Creation errors are swallowed, so the path is returned even when the folder could not be
        ' created.
        Try
            Directory.CreateDirectory(returnFolder)
        Catch ex As Exception

        End Try

        Return returnFolder
    End Function

    ''' <summary>
    ''' Returns MyRalvevan\logs under the same base; CreateDirectory also creates MyRalvevan if it
    ''' is missing, so no separate parent check is needed.
    ''' </summary>
    Public Shared Function getMyLogsDir() As String
        Dim returnFolder As String = Settings.getMyDocumentsDir + "\MyRalvevan\logs"
        Try
            ' Failures are ignored here as well, so callers writing logs must handle a folder that
            ' may not exist.
            Directory.CreateDirectory(returnFolder)
        Catch ex As Exception

        End Try

        Return returnFolder
    End Function

End Class
