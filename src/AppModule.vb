Imports System.Configuration
Imports System.IO
Imports System.Reflection
Imports System.Security
Imports System.Security.Cryptography
Imports System.Security.Permissions
Imports System.Windows.Forms
Imports System.Xml
Imports System.Net

''' <summary>
''' Startup and configuration helpers for a Windows Forms app whose database connection is rebuilt
''' from settings on every launch. Main calls InitializeConnection, which prepares a per-user
''' settings file under ApplicationData, downloads the metadata XML into the current directory and
''' loads it into dtMetadataEntity. It then builds an Oracle connect descriptor from the node
''' settings and writes it into the executable's configuration as the EntityClient connection string
''' "ContextInbound". The settings file is encrypted with Rijndael using a key and IV hashed from
''' sSecretKey, and each encrypt or decrypt rewrites the file in place, using a second path as a
''' temporary file. Public module fields carry paths, node values and proxy options between these
''' steps and to the forms.
''' </summary>
Module AppModule


    Public _LoginForm As LoginFrm
    Public _MenuFrm As MDIParent1

    Public _HashTables As Hashtable

    ''' <summary>
    ''' Filled by UpdateNode from the "NodesFile" and "MetadataEntityFile" settings, trimmed.
    ''' </summary>
    Public NodesFile As String = String.Empty
    Public NodeMetadataEntityFile As String = String.Empty

    ''' <summary>
    ''' The Node* fields are overwritten by each UpdateNode call, and NodeConnectionString is built
    ''' from the others.
    ''' </summary>
    Public NodeCode As String = String.Empty
    Public NodeName As String = String.Empty
    Public NodeProtocol As String = String.Empty
    Public NodeHost As String = String.Empty
    Public NodePort As String = String.Empty
    Public NodeServer As String = String.Empty
    Public NodeServiceName As String = String.Empty
    Public NodeSid As String = String.Empty
    Public NodeUserName As String = String.Empty
    Public NodePassword As String = String.Empty
    Public NodeConnectionString As String = String.Empty

    ''' <summary>
    ''' Relative file names, resolved against the current directory both when the downloads write
    ''' them and when ReadXml reads them.
    ''' </summary>
    Public MetadataEntityInfo As String = "MetadataEntity.xml"
    Public NodesInfo As String = "NodesDesktop.xml"

    ''' <summary>
    ''' Table 0 of the metadata XML; AddUpdateConnectionStrings looks up rows in it by NodeName, so
    ''' InitializeConnection loads it before calling that method.
    ''' </summary>
    Public dtMetadataEntity As DataTable = Nothing

    ''' <summary>
    ''' Set by InitAppConfig; AppConfigFileOut is the scratch path that EncryptFile and DecryptFile
    ''' write before copying back over AppConfigFile.
    ''' </summary>
    Public AppDataDirectory As String = String.Empty
    Public AppConfigFile As String = String.Empty
    Public AppConfigFileOut As String = String.Empty
    ''' <summary>
    ''' InitAppConfig searches the decrypted settings file for this text; a file without it is
    ''' deleted and regenerated from the executable's appSettings.
    ''' </summary>
    Public AppSettingsKeyValidated As String = "NodeHostModified"


    ''' <summary>
    ''' Selects whether EncryptOrDecryptFile builds an encryptor or a decryptor.
    ''' </summary>
    Private Enum CryptoAction
        ActionEncrypt = 1
        ActionDecrypt = 2
    End Enum
 
    ''' <summary>
    ''' Module-level so the Catch in EncryptOrDecryptFile can close whichever streams were opened
    ''' before a failure.
    ''' </summary>
    Private fsInput As FileStream
    Private fsOutput As FileStream


    ''' <summary>
    ''' Passphrase from which CreateKey and CreateIV derive the same key and IV each run, so a file
    ''' encrypted in one session can be decrypted in the next.
    ''' </summary>
    Private Const sSecretKey As String = "Password"


    Public UseProxy As Boolean
    Public ProxyUrl As String
    Public ProxyPort As String
    Public ProxyAuthenticate As Boolean
    Public ProxyUser As String
    Public ProxyPass As String
    ''' <summary>
    ''' Applied to the web requests only when UseProxy is True.
    ''' </summary>
    Public WebProxy As IWebProxy


    <STAThread>
    Public Sub Main()
        Application.EnableVisualStyles()
        ' Runs before any form is built, so the configuration and the ContextInbound connection
        ' string are in place first.
        InitializeConnection()
        Dim ctx As New SWSecure.SecurityContext
        ' Both forms receive the same SecurityContext instance; only the menu form is run as the
        ' main window.
        _LoginForm = New LoginFrm(ctx)
        _MenuFrm = New MDIParent1(ctx)
        Application.Run(_MenuFrm)
    End Sub

    ''' <summary>
    ''' The configuration, the metadata file (copied from MetadataEntityFile when that is a URL) and the
    ''' node's connect descriptor give the ContextInbound connection string.
    ''' </summary>
    Public Sub InitializeConnection()
        InitializeAppConfiguration()
        ' Called before ReadXml; if the download fails the error is only logged, so the
        ' MetadataEntity.xml left from an earlier run is read instead.
        GetInfoMetadataEntityHttp()
        Dim ds As New DataSet
        ds.ReadXml(MetadataEntityInfo)
        dtMetadataEntity = ds.Tables(0)
        ' Passing False makes LoadConnection call UpdateNode; the True path needs _MenuFrm, which
        ' does not exist yet at this point.
        LoadConnection(False)
        ' The Catch in AddUpdateConnectionStrings traps only ConfigurationErrorsException, so
        ' failures such as a missing metadata row reach this caller.
        AddUpdateConnectionStrings("ContextInbound", NodeConnectionString)
        ' Done last so the connection string saved by the step before is the one seen by later
        ' ConfigurationManager reads.
        ReloadConfiguration()
    End Sub

    ''' <summary>
    ''' Mono's RefreshSection keeps the configuration read first, so the connection string just saved
    ''' would be seen only at the next start; its cached configuration is dropped and read again.
    ''' </summary>
    Private Sub ReloadConfiguration()
        ' The null-conditional calls make both steps do nothing when the private field is not
        ' present, so the reload is skipped rather than failing.
        Dim ConfigSystem = GetType(ConfigurationManager).GetField("configSystem", BindingFlags.NonPublic Or BindingFlags.Static)?.GetValue(Nothing)
        ' Clearing the cached configuration object makes the next ConfigurationManager access read
        ' the file from disk again.
        ConfigSystem?.GetType().GetField("cfg", BindingFlags.NonPublic Or BindingFlags.Instance)?.SetValue(ConfigSystem, Nothing)
    End Sub


    ''' <summary>
    ''' Adds the key when it is missing or overwrites its value, saves only modified sections, then
    ''' refreshes appSettings so ConfigurationManager.AppSettings returns the new value. Only
    ''' ConfigurationErrorsException is caught and written to the console; other errors propagate.
    ''' </summary>
    Public Sub AddUpdateAppSettings(key As String, value As String)
        Try
            Dim configFile As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
            Dim settings As KeyValueConfigurationCollection = configFile.AppSettings.Settings
            If IsNothing(settings(key)) Then
                settings.Add(key, value)
            Else
                settings(key).Value = value
            End If
            configFile.Save(ConfigurationSaveMode.Modified)
            ConfigurationManager.RefreshSection(configFile.AppSettings.SectionInformation.Name)
        Catch e As ConfigurationErrorsException
            Console.WriteLine("Error writing app settings")
        End Try
    End Sub


    Public Sub AddUpdateConnectionStrings(key As String, value As String)
        Try
            ' Takes NodeValue from the first metadata row whose NodeName equals key and appends
            ' the provider and the ADO.NET string in quotes. If NodeValue is M and value is C, the
            ' result is "M;provider=Oracle.DataAccess.Client;provider connection string='C'". No
            ' matching row makes the (0) index throw IndexOutOfRangeException, which the Catch
            ' below does not trap.
            Dim fullConnectionStrings As String = dtMetadataEntity.Select("NodeName = '" + key + "'", "")(0)("NodeValue").ToString() + ";provider=Oracle.DataAccess.Client;provider connection string='" + value + "'"


            Dim configFile As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
            Dim settings As New ConnectionStringSettings(key, fullConnectionStrings)
            Dim connectionStrings As ConnectionStringsSection = configFile.ConnectionStrings
            ' An existing entry is updated in place rather than replaced, so its other attributes
            ' are kept.
            If IsNothing(connectionStrings.ConnectionStrings(key)) Then
                connectionStrings.ConnectionStrings.Add(settings)
            Else
                connectionStrings.ConnectionStrings(key).Name = key
                connectionStrings.ConnectionStrings(key).ConnectionString = fullConnectionStrings
            End If
            ' Set on both paths, so an entry that already existed also ends up with the
            ' EntityClient provider name.
            connectionStrings.ConnectionStrings(key).ProviderName = "System.Data.EntityClient"
            ' Passing False saves only modified sections, and RefreshSection afterwards drops the
            ' cached connectionStrings section.
            configFile.Save(ConfigurationSaveMode.Modified, False)
            ConfigurationManager.RefreshSection(configFile.ConnectionStrings.SectionInformation.Name)
        Catch e As ConfigurationErrorsException
            Console.WriteLine("Error writing app settings")
        End Try
    End Sub


    ''' <summary>
    ''' True shows the menu form's logout splash screen and needs _MenuFrm to be set; False reloads
    ''' the node settings through UpdateNode.
    ''' </summary>
    Public Sub LoadConnection(ByVal boolLogout As Boolean)
        Try
            If boolLogout Then
                _MenuFrm.LogoutSplashScreen()
            Else
                UpdateNode()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Reads the node values from AppConfiguration.Settings and builds NodeConnectionString. Only
    ''' NodeCode is checked for Nothing; the other keys are trimmed directly, so a Nothing value for
    ''' any of them throws, and the Catch rethrows it.
    ''' </summary>
    Public Sub UpdateNode()
        Try
            NodesFile = AppConfiguration.Settings("NodesFile").Trim()
            NodeMetadataEntityFile = AppConfiguration.Settings("MetadataEntityFile").Trim()

            If (AppConfiguration.Settings("NodeCode") IsNot Nothing) Then
                NodeCode = AppConfiguration.Settings("NodeCode").Trim()
            End If
            NodeName = AppConfiguration.Settings("NodeName").Trim()


            NodeHost = AppConfiguration.Settings("NodeHost").Trim()
            NodeProtocol = AppConfiguration.Settings("NodeProtocol").Trim()
            NodePort = AppConfiguration.Settings("NodePort").Trim()
            NodeServer = AppConfiguration.Settings("NodeServer").Trim()


            NodeServiceName = AppConfiguration.Settings("NodeServiceName").Trim()
            NodeSid = AppConfiguration.Settings("NodeSid").Trim()
            NodeUserName = AppConfiguration.Settings("NodeUserName").Trim()
            NodePassword = AppConfiguration.Settings("NodePassword").Trim()


            ' A non-empty service name takes precedence, and NodeSid is used only when it is
            ' empty. For example, TCP, host h, port 1521 and service S give "Data
            ' Source=(DESCRIPTION=(ADDRESS_LIST=(ADDRESS=(PROTOCOL=TCP)(HOST=h)(PORT=1521)))(CONNECT_DATA=(SERVER=DEDICATED)(SERVICE_NAME=S)));User
            ' Id=...;Password=...".
            If Not String.IsNullOrEmpty(NodeServiceName) Then
                NodeConnectionString = "Data Source=(DESCRIPTION=(ADDRESS_LIST=(ADDRESS=(PROTOCOL=" & NodeProtocol & ")(HOST=" & NodeHost & ")(PORT=" & NodePort & ")))(CONNECT_DATA=(SERVER=DEDICATED)(SERVICE_NAME=" & NodeServiceName & ")));User Id=" & NodeUserName & ";Password=" & NodePassword & ""
            Else
                NodeConnectionString = "Data Source=(DESCRIPTION=(ADDRESS_LIST=(ADDRESS=(PROTOCOL=" & NodeProtocol & ")(HOST=" & NodeHost & ")(PORT=" & NodePort & ")))(CONNECT_DATA=(SERVER=DEDICATED)(SID=" & NodeSid & ")));User Id=" & NodeUserName & ";Password=" & NodePassword & ""
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' True protects the connectionStrings and appSettings sections with the DPAPI provider, and
    ''' False removes that protection. Each section is handled separately, and a locked section is
    ''' skipped.
    ''' </summary>
    Public Sub EncryptAppConfiguration(ByVal encrypt As Boolean)
        Try
            Dim appconfig As Configuration = Nothing
            ' Opens the configuration of the executable found in the current directory under
            ' Application.ProductName, not necessarily the running process's own path.
            appconfig = ConfigurationManager.OpenExeConfiguration(Directory.GetCurrentDirectory & "\" & Application.ProductName & ".exe")
            Dim connectionSection As ConnectionStringsSection = DirectCast(appconfig.GetSection("connectionStrings"), ConnectionStringsSection)
            If (Not (connectionSection.ElementInformation.IsLocked) And Not (connectionSection.SectionInformation.IsLocked)) Then
                If (encrypt = True And connectionSection.SectionInformation.IsProtected = False) Then
                    ' The IsProtected checks keep the provider from being applied twice, and they
                    ' make unprotecting an already plain section a no-op.
                    connectionSection.SectionInformation.ProtectSection("DataProtectionConfigurationProvider")
                End If
                If (encrypt = False And connectionSection.SectionInformation.IsProtected = True) Then
                    connectionSection.SectionInformation.UnprotectSection()
                End If
                ' ForceSave writes the section out even when its protection state did not change.
                connectionSection.SectionInformation.ForceSave = True
                appconfig.Save(ConfigurationSaveMode.Full)
            End If
            Dim settingsSection As AppSettingsSection = DirectCast(appconfig.GetSection("appSettings"), AppSettingsSection)
            If (Not (settingsSection.ElementInformation.IsLocked) And Not (settingsSection.SectionInformation.IsLocked)) Then
                If (encrypt = True And settingsSection.SectionInformation.IsProtected = False) Then
                    settingsSection.SectionInformation.ProtectSection("DataProtectionConfigurationProvider")
                End If
                If (encrypt = False And settingsSection.SectionInformation.IsProtected = True) Then
                    settingsSection.SectionInformation.UnprotectSection()
                End If
                settingsSection.SectionInformation.ForceSave = True
                appconfig.Save(ConfigurationSaveMode.Full)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Streams the URL in the MetadataEntityFile setting to MetadataEntityInfo in the current
    ''' directory. The file is replaced only after the request has succeeded and the first chunk has
    ''' been read.
    ''' </summary>
    Public Sub GetInfoMetadataEntityHttp()
        Try
            Dim rqSite As WebRequest = WebRequest.Create(ConfigurationManager.AppSettings("MetadataEntityFile").Trim())

            ' Setting Proxy to Nothing makes the request go directly, bypassing any system default
            ' proxy.
            If UseProxy Then
                rqSite.Proxy() = WebProxy
            Else
                rqSite.Proxy() = Nothing
            End If

            Dim wrSite As System.Net.WebResponse = rqSite.GetResponse()

            Using wrSite
                Dim rsSite As IO.Stream = wrSite.GetResponseStream()
                Using rsSite
                    ' Declaring the bound as 1024 gives 1025 bytes, and each Read fills up to
                    ' strBuff.Length.
                    Dim strBuff(1024) As Byte
                    Dim iSize As Integer = rsSite.Read(strBuff, 0, strBuff.Length)

                    
                    ' The old file is deleted so that FileMode.CreateNew below does not throw
                    ' because the file already exists.
                    If (File.Exists(Directory.GetCurrentDirectory & "\" & MetadataEntityInfo)) Then
                        File.Delete(Directory.GetCurrentDirectory & "\" & MetadataEntityInfo)
                    End If

                    Using strmFile As New IO.FileStream(Directory.GetCurrentDirectory & "\" & MetadataEntityInfo, IO.FileMode.CreateNew, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)

                        ' Read returns 0 at the end of the response, which ends the copy.
                        While (iSize > 0)
                            strmFile.Write(strBuff, 0, iSize)
                            iSize = rsSite.Read(strBuff, 0, strBuff.Length)
                        End While

                        strmFile.Close()
                    End Using
                    
                End Using

            End Using

        Catch ex As Exception
            ' Any failure, network or file, is written to the debug output only, and the caller
            ' continues with whatever file is on disk.
            Debug.WriteLine(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Order matters: InitAppConfig leaves the per-user file present and possibly encrypted, the
    ''' executable's sections are unprotected, and DecryptFile finally leaves AppConfigFile in plain
    ''' text on disk.
    ''' </summary>
    Public Sub InitializeAppConfiguration()
        Try
            InitAppConfig()
            EncryptAppConfiguration(False)
            ' A file that InitAppConfig has just written is still plain here, so it is handled by
            ' DecryptFile's retry path, which encrypts it first.
            DecryptFile(AppConfigFile, AppConfigFileOut)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Ensures the per-user settings file exists and carries AppSettingsKeyValidated. An existing
    ''' file is decrypted, scanned, and then either deleted or re-encrypted. A missing or deleted
    ''' file is regenerated in plain text from the executable's appSettings.
    ''' </summary>
    Public Sub InitAppConfig()
        Try
            AppDataDirectory = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Application.ProductName
            If (Not (Directory.Exists(AppDataDirectory))) Then
                Directory.CreateDirectory(AppDataDirectory)
            End If
            AppConfigFile = Path.Combine(AppDataDirectory, "appDalvodex.config")
            AppConfigFileOut = AppDataDirectory & "\appTempDalvodex.config"

            If (File.Exists(AppConfigFile)) Then
                ' Decrypts AppConfigFile in place so its lines can be read as text.
                DecryptFile(AppConfigFile, AppConfigFileOut)

                Dim contentFile As StreamReader = New StreamReader(AppConfigFile)
                Dim countLines As Integer = 0
                Dim existsKey As Boolean = False
                Dim line As String
                Do
                    countLines = countLines + 1

                    line = contentFile.ReadLine()
                    If (Not (line Is Nothing)) Then
                        ' This is a plain substring test, so the key name appearing anywhere on a
                        ' line counts as found.
                        If (line.IndexOf(AppSettingsKeyValidated) <> -1) Then
                            existsKey = True
                            Exit Do
                        End If
                    End If
                Loop Until line Is Nothing

                contentFile.Close()

                ' Deleting the file here makes the block below rebuild it from the current
                ' appSettings values.
                If Not existsKey Then
                    File.Delete(AppConfigFile)
                Else
                    EncryptFile(AppConfigFile, AppConfigFileOut)
                End If
            End If


            ' &H22 is the double-quote character, used to quote XML attribute values.
            Dim dq As Integer = &H22

            ' Each value comes from ConfigurationManager.AppSettings and is trimmed, so every
            ' listed key must be present there. The values are written without XML escaping.
            If (Not (File.Exists(AppConfigFile))) Then

                Using writeConfigFile As StreamWriter = New StreamWriter(AppConfigFile)
                    writeConfigFile.WriteLine("<?xml version=" & ChrW(dq) & "1.0" & ChrW(dq) & " encoding=" & ChrW(dq) & "utf-8" & ChrW(dq) & " ?>")
                    writeConfigFile.WriteLine("<configuration>")

                    writeConfigFile.WriteLine("<appSettings>")
                    writeConfigFile.WriteLine("<add key=" & ChrW(dq) & "NodesFile" & ChrW(dq) & " value=" & ChrW(dq) & ConfigurationManager.AppSettings("NodesFile").Trim() & ChrW(dq) & "/>")
                    writeConfigFile.WriteLine("<add key=" & ChrW(dq) & "MetadataEntityFile" & ChrW(dq) & " value=" & ChrW(dq) & ConfigurationManager.AppSettings("MetadataEntityFile").Trim() & ChrW(dq) & "/>")
                    writeConfigFile.WriteLine("<add key=" & ChrW(dq) & "NodeName" & ChrW(dq) & " value=" & ChrW(dq) & ConfigurationManager.AppSettings("NodeName").Trim() & ChrW(dq) & "/>")
                    writeConfigFile.WriteLine("<add key=" & ChrW(dq) & "NodeProtocol" & ChrW(dq) & " value=" & ChrW(dq) & ConfigurationManager.AppSettings("NodeProtocol").Trim() & ChrW(dq) & "/>")
                    writeConfigFile.WriteLine("<add key=" & ChrW(dq) & "NodeHost" & ChrW(dq) & " value=" & ChrW(dq) & ConfigurationManager.AppSettings("NodeHost").Trim() & ChrW(dq) & "/>")
                    writeConfigFile.WriteLine("<add key=" & ChrW(dq) & "NodePort" & ChrW(dq) & " value=" & ChrW(dq) & ConfigurationManager.AppSettings("NodePort").Trim() & ChrW(dq) & "/>")
                    writeConfigFile.WriteLine("<add key=" & ChrW(dq) & "NodeServer" & ChrW(dq) & " value=" & ChrW(dq) & ConfigurationManager.AppSettings("NodeServer").Trim() & ChrW(dq) & "/>")
                    writeConfigFile.WriteLine("<add key=" & ChrW(dq) & "NodeServiceName" & ChrW(dq) & " value=" & ChrW(dq) & ConfigurationManager.AppSettings("NodeServiceName").Trim() & ChrW(dq) & "/>")
                    writeConfigFile.WriteLine("<add key=" & ChrW(dq) & "NodeSid" & ChrW(dq) & " value=" & ChrW(dq) & ConfigurationManager.AppSettings("NodeSid").Trim() & ChrW(dq) & "/>")
                    writeConfigFile.WriteLine("<add key=" & ChrW(dq) & "NodeUserName" & ChrW(dq) & " value=" & ChrW(dq) & ConfigurationManager.AppSettings("NodeUserName").Trim() & ChrW(dq) & "/>")
                    writeConfigFile.WriteLine("<add key=" & ChrW(dq) & "NodePassword" & ChrW(dq) & " value=" & ChrW(dq) & ConfigurationManager.AppSettings("NodePassword").Trim() & ChrW(dq) & "/>")
                    writeConfigFile.WriteLine("</appSettings>")

                    writeConfigFile.WriteLine("</configuration>")

                End Using
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Same download as GetInfoMetadataEntityHttp, for the NodesFile URL into NodesInfo.
    ''' </summary>
    Public Sub GetInfoNodesHttp()
        Try
            Dim rqSite As WebRequest = WebRequest.Create(ConfigurationManager.AppSettings("NodesFile").Trim())

            If UseProxy Then
                rqSite.Proxy() = WebProxy
            Else
                rqSite.Proxy() = Nothing
            End If

            Dim wrSite As System.Net.WebResponse = rqSite.GetResponse()
            Using wrSite
                Dim rsSite As IO.Stream = wrSite.GetResponseStream()

                Using rsSite

                    Dim strBuff(1024) As Byte
                    Dim iSize As Integer = rsSite.Read(strBuff, 0, strBuff.Length)

                    
                    If (File.Exists(Directory.GetCurrentDirectory & "\" & NodesInfo)) Then
                        File.Delete(Directory.GetCurrentDirectory & "\" & NodesInfo)
                    End If

                    Using strmFile As New IO.FileStream(Directory.GetCurrentDirectory & "\" & NodesInfo, IO.FileMode.CreateNew, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)

                        While (iSize > 0)
                            strmFile.Write(strBuff, 0, iSize)
                            iSize = rsSite.Read(strBuff, 0, strBuff.Length)
                        End While

                        strmFile.Close()
                    End Using

                End Using

            End Using

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Encrypts strInputFile in place. EncryptOrDecryptFile writes strOutputFile and deletes the
    ''' input, then the output is copied back under the input's name and removed.
    ''' </summary>
    Public Sub EncryptFile(ByVal strInputFile As String, ByVal strOutputFile As String)
        Try
            Dim bytKey() As Byte = CreateKey(sSecretKey)
            Dim bytIV() As Byte = CreateIV(sSecretKey)

            EncryptOrDecryptFile(strInputFile, strOutputFile, bytKey, bytIV, CryptoAction.ActionEncrypt)


            ' The input was already deleted by EncryptOrDecryptFile; File.Delete does not throw
            ' for a missing file, so this line is harmless.
            File.Delete(strInputFile)
            File.Copy(strOutputFile, strInputFile)
            File.Delete(strOutputFile)

        Catch exp As Exception
            Throw exp
        End Try
    End Sub


    ''' <summary>
    ''' Decrypts strInputFile in place, using strOutputFile as scratch space in the same way as
    ''' EncryptFile.
    ''' </summary>
    Public Sub DecryptFile(ByVal strInputFile As String, ByVal strOutputFile As String)
        Try
            Dim errorToken As Boolean = False
            Dim bytKey() As Byte = CreateKey(sSecretKey)
            Dim bytIV() As Byte = CreateIV(sSecretKey)
            Try
                EncryptOrDecryptFile(strInputFile, strOutputFile, bytKey, bytIV, CryptoAction.ActionDecrypt)

            Catch When Err.Number = 5

                ' If decryption fails with Err.Number 5, the input is treated as not yet
                ' encrypted. It is encrypted in place and then decrypted by a recursive call,
                ' which also does the copy-back. errorToken makes the outer call skip its own
                ' copy-back.
                errorToken = True

                EncryptFile(strInputFile, strOutputFile)
                DecryptFile(strInputFile, strOutputFile)
            End Try

            If Not errorToken Then
                File.Delete(strInputFile)
                File.Copy(strOutputFile, strInputFile)
                File.Delete(strOutputFile)
            End If

        Catch exp As Exception
            Throw exp
        End Try
    End Sub


    ''' <summary>
    ''' Returns a 32-byte key: the SHA-512 digest of the passphrase's character codes, trimmed to
    ''' its first half.
    ''' </summary>
    Private Function CreateKey(ByVal strPassword As String) As Byte()
        Dim arrPassword() As Char = strPassword.ToCharArray()
        Dim bytKey() As Byte
        Dim bytUnhashedKey() As Byte
        Dim I As Integer

        ReDim bytKey(arrPassword.GetUpperBound(0))


        For I = 0 To arrPassword.GetUpperBound(0)
            ' Asc gives each character's code, and Convert.ToByte throws if a code does not fit in
            ' a byte.
            bytKey(I) = Convert.ToByte(Asc(arrPassword(I)))
        Next I

        ' Create the unhashed key.
        Dim keyHash As New System.Security.Cryptography.SHA512Managed
        ' SHA-512 returns 64 bytes, and the ReDim Preserve below keeps bytes 0 to 31, a 256-bit
        ' key.
        bytUnhashedKey = keyHash.ComputeHash(bytKey)

        ' Now resize key.
        ReDim Preserve bytUnhashedKey(31)

        ' Return the result.
        Return bytUnhashedKey
    End Function


    ''' <summary>
    ''' Hashes the passphrase the same way as CreateKey but takes digest bytes 32 to 47, so the IV
    ''' comes from the half of the hash that the key does not use.
    ''' </summary>
    Private Function CreateIV(ByVal strPassword As String) As Byte()
        Dim arrPassword() As Char = strPassword.ToCharArray()
        Dim bytIV() As Byte
        Dim bytUnhashedIV() As Byte
        Dim I As Integer

        ' Copy the password into the IV.
        ReDim bytIV(arrPassword.GetUpperBound(0))

        For I = 0 To arrPassword.GetUpperBound(0)
            bytIV(I) = Convert.ToByte(Asc(arrPassword(I)))
        Next I

        ' Create the unhashed IV.
        Dim IVHash As New System.Security.Cryptography.SHA512Managed
        bytUnhashedIV = IVHash.ComputeHash(bytIV)

        ' Create, resize to 16 bytes, return result.
        ReDim bytIV(15)

        ' Sixteen bytes match Rijndael's default 128-bit block size, which is the IV length it
        ' expects.
        For I = 32 To 47
            bytIV(I - 32) = Convert.ToByte(bytUnhashedIV(I))
        Next I

        Return bytIV
    End Function


    ''' <summary>
    ''' Streams the input through a Rijndael CryptoStream into the output file, then deletes the
    ''' input in both directions. With the default CBC mode and PKCS7 padding, ciphertext that fails
    ''' to decrypt throws, often while the final block is flushed at cStream.Close.
    ''' </summary>
    Private Sub EncryptOrDecryptFile(ByVal strInputFile As String, ByVal strOutputFile As String, ByVal bytKey() As Byte, ByVal bytIV() As Byte, ByVal Direction As CryptoAction)
        Try
            ' Create instances of the file streams.
            fsInput = New System.IO.FileStream(strInputFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            fsOutput = New System.IO.FileStream(strOutputFile, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)


            ' OpenOrCreate keeps an existing file's contents, so truncating here stops leftover
            ' bytes from a longer earlier file.
            fsOutput.SetLength(0)

            'Variables please
            Dim bytBuffer(4096) As Byte
            ' The loop stops once the number of bytes read reaches the input length captured
            ' before reading.
            Dim lngBytesProcessed As Long = 0
            Dim lngFileLength As Long = fsInput.Length
            Dim intBytesInCurrentBlock As Integer
            Dim cStream As CryptoStream

            ' A new RijndaelManaged with default settings, so only the key and IV passed in decide
            ' the result.
            Dim objRijndael As New System.Security.Cryptography.RijndaelManaged

            '  Select Case with encrypt/decrypt
            Select Case Direction
                Case CryptoAction.ActionEncrypt
                    cStream = New CryptoStream(fsOutput, objRijndael.CreateEncryptor(bytKey, bytIV), System.Security.Cryptography.CryptoStreamMode.Write)
                Case CryptoAction.ActionDecrypt
                    cStream = New CryptoStream(fsOutput, objRijndael.CreateDecryptor(bytKey, bytIV), System.Security.Cryptography.CryptoStreamMode.Write)
            End Select

            '  do loop for encrypt/decrypt
            While lngBytesProcessed < lngFileLength

                ' At most 4096 bytes are read each time, one fewer than the buffer holds.
                intBytesInCurrentBlock = fsInput.Read(bytBuffer, 0, 4096)
                cStream.Write(bytBuffer, 0, intBytesInCurrentBlock)

                lngBytesProcessed = lngBytesProcessed + CType(intBytesInCurrentBlock, Long)
            End While


            ' Closing the CryptoStream first writes the final padded block into fsOutput before
            ' that stream is closed.
            cStream.Close()
            fsInput.Close()
            fsOutput.Close()

            '  Deleting original file after encrypt/decrypt
            If Direction = CryptoAction.ActionEncrypt Then

                Dim originalFile As IO.FileInfo
                originalFile = New IO.FileInfo(strInputFile)

                originalFile.Delete()

            End If

            ' The input is removed only after a successful pass, so a failed decrypt leaves the
            ' original file for DecryptFile's retry.
            If Direction = CryptoAction.ActionDecrypt Then

                Dim originalFile As IO.FileInfo
                originalFile = New IO.FileInfo(strInputFile)

                originalFile.Delete()

            End If



        Catch exp As System.Exception
            ' VB error 53, file not found, shows a message and is not rethrown, so the caller goes
            ' on as if the call had succeeded.
            If Err.Number = 53 Then

                MsgBox("Please check to make sure the path and filenameare correct and if the file exists.", MsgBoxStyle.Exclamation, "Invalid Path or Filename")
            Else

                ' Any other failure closes the streams, deletes the partial output file and
                ' rethrows. The encrypt path shows a message box first.
                If fsInput IsNot Nothing Then fsInput.Close()
                If fsOutput IsNot Nothing Then fsOutput.Close()

                If Direction = CryptoAction.ActionDecrypt Then
                    Dim newfsOutput As New IO.FileInfo(strOutputFile)
                    newfsOutput.Delete()
                    Throw exp
                Else


                    Dim newfsOutput As New IO.FileInfo(strOutputFile)
                    newfsOutput.Delete()
                    MsgBox("This file cannot be encrypted.", MsgBoxStyle.Exclamation, "Invalid File")
                    Throw exp


                End If
            End If
        End Try
    End Sub


End Module
