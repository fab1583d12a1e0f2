' Stand-in for the host program's SDK (see README): makes, saves and loads backup (local) files. A file
' holds the container's XML encrypted with AES under a key derived from the crypto key string.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace DRADEVIO.bt.psa.v4.BackupV422
    ''' <summary>
    ''' Makes backup containers and saves and loads them encrypted. A file is the salt of the key
    ''' derivation, the AES initialisation vector and the encrypted XML of the container.
    ''' </summary>
    Public Class CBackupDataFactory

        ''' <summary>The file format version written in every header.</summary>
        Public Const FILE_FORMAT_VERSION As String = "4.0"

        Private Const SALT_LENGTH As Integer = 16
        Private Const KEY_ITERATIONS As Integer = 10000

        ''' <summary>A backup of the device for the host's record.</summary>
        Public Shared Function CreateBackupContainer(ByVal objManagementInfo As CBackupManagementInfo, ByVal objDevice As CDevice) As CCommonBackupContainer
            Dim objContainer As New CCommonBackupContainer
            objContainer.FileHeader.FileFormatVersion = FILE_FORMAT_VERSION
            objContainer.ManagementInfo = objManagementInfo
            objContainer.MfpDataList.Add(New CMfpData)
            objContainer.MfpDataList(0).IntegratedMfpData.Device = objDevice
            Return objContainer
        End Function

        ''' <summary>
        ''' A cache of the device as loaded: the device keeps only DeviceDataB02 (its edited data and
        ''' first backup are cleared on the device given).
        ''' </summary>
        Public Shared Function CreateCacheContainer(ByVal objManagementInfo As CBackupManagementInfo, ByVal objDevice As CDevice) As CCommonBackupContainer
            objDevice.DeviceData = Nothing
            objDevice.DeviceDataB01 = Nothing
            Return CreateBackupContainer(objManagementInfo, objDevice)
        End Function

        ''' <summary>Saves the container encrypted under the crypto key; False when it can't be written.</summary>
        Public Shared Function SaveWithCryptoTo(ByVal objContainer As CCommonBackupContainer, ByVal strFileName As String, ByVal strCryptoKey As String) As Boolean
            Try
                Dim bytSalt(SALT_LENGTH - 1) As Byte
                Using objRandom As RandomNumberGenerator = RandomNumberGenerator.Create()
                    objRandom.GetBytes(bytSalt)
                End Using
                Using objAes As Aes = CreateAes(strCryptoKey, bytSalt)
                    objAes.GenerateIV()
                    Using objFile As New FileStream(strFileName, FileMode.Create, FileAccess.Write)
                        objFile.Write(bytSalt, 0, bytSalt.Length)
                        objFile.Write(objAes.IV, 0, objAes.IV.Length)
                        Using objCrypto As New CryptoStream(objFile, objAes.CreateEncryptor(), CryptoStreamMode.Write)
                            Dim bytXml As Byte() = Encoding.UTF8.GetBytes(CXmlCopy.ToXml(objContainer))
                            objCrypto.Write(bytXml, 0, bytXml.Length)
                        End Using
                    End Using
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' The container of the file, decrypted under the crypto key; Nothing when the file is
        ''' missing or unreadable, or the key is wrong.
        ''' </summary>
        Public Shared Function LoadFromFileWithCrypto(ByVal strFileName As String, ByVal strCryptoKey As String) As CCommonBackupContainer
            Try
                Using objFile As New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                    Dim bytSalt(SALT_LENGTH - 1) As Byte
                    Dim bytIV(15) As Byte
                    If objFile.Read(bytSalt, 0, bytSalt.Length) <> bytSalt.Length OrElse objFile.Read(bytIV, 0, bytIV.Length) <> bytIV.Length Then
                        Return Nothing
                    End If
                    Using objAes As Aes = CreateAes(strCryptoKey, bytSalt)
                        objAes.IV = bytIV
                        Using objCrypto As New CryptoStream(objFile, objAes.CreateDecryptor(), CryptoStreamMode.Read)
                            Using objReader As New StreamReader(objCrypto, Encoding.UTF8)
                                Return CXmlCopy.FromXml(Of CCommonBackupContainer)(objReader.ReadToEnd())
                            End Using
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                ' A wrong key fails the padding check or gives text that is not the container's XML.
                Return Nothing
            End Try
        End Function

        ''' <summary>AES-256 with the key derived from the crypto key string and the salt.</summary>
        Private Shared Function CreateAes(ByVal strCryptoKey As String, ByVal bytSalt As Byte()) As Aes
            Dim objAes As Aes = Aes.Create()
            Using objDerive As New Rfc2898DeriveBytes(If(strCryptoKey, ""), bytSalt, KEY_ITERATIONS)
                objAes.Key = objDerive.GetBytes(32)
            End Using
            Return objAes
        End Function

    End Class
End Namespace
