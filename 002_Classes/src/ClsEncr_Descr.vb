Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' Symmetric encryption of the values the program keeps in the registry and in its tables
''' (activation state, SQL password, e-mail password): AES with a random IV, as Base64 text.
''' </summary>
Public Class ClsEncr_Descr
    Private Shared ReadOnly Salt As Byte() = Encoding.UTF8.GetBytes("Braterix.Common")

    Private Shared Function CreateAes() As Aes
        Dim A As Aes = Aes.Create()
        Using K As New Rfc2898DeriveBytes("ApplicationHumanAccounting", Salt, 1000)
            A.Key = K.GetBytes(32)
        End Using
        Return A
    End Function

    Public Shared Function Encrypt(ByVal Text As String) As String
        Using A As Aes = CreateAes()
            A.GenerateIV()
            Dim Plain As Byte() = Encoding.UTF8.GetBytes(Text & "")
            Dim Cipher As Byte() = A.CreateEncryptor().TransformFinalBlock(Plain, 0, Plain.Length)
            Return Convert.ToBase64String(A.IV.Concat(Cipher).ToArray())
        End Using
    End Function

    ''' <summary>Returns "" for an empty or unreadable value.</summary>
    Public Shared Function Decrypt(ByVal Text As String) As String
        Try
            Dim Data As Byte() = Convert.FromBase64String(Text & "")
            Using A As Aes = CreateAes()
                A.IV = Data.Take(16).ToArray()
                Dim Plain As Byte() = A.CreateDecryptor().TransformFinalBlock(Data, 16, Data.Length - 16)
                Return Encoding.UTF8.GetString(Plain)
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function DecryptPassword(ByVal Text As String) As String
        Return Decrypt(Text)
    End Function
End Class
