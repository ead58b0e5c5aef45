' Shared session state for the signed-in operator, roles, logout flags, instrument entry, print
' selections and backup settings, plus helpers that turn database values into strings, booleans
' and dates and that hash and check passwords. PasswordHash and PasswordMatches both go through
' PasswordKey, so a stored hash only verifies while its settings stay the same. Option Compare
' Text makes the "=" string test in FixNull ignore case.
Option Compare Text
Option Explicit On

Imports System.Security.Cryptography

Public Class CommonData

    Public Shared OperatorName As String
    Public Shared OperatorFullName As String
    Public Shared OperatorLocation As String

    Public Shared iLogOffTime As Int32

    Public Shared UserOperator As Boolean
    Public Shared UserReviewer As Boolean
    Public Shared UserAdmin As Boolean
    Public Shared ForceUpdate As Boolean
    Public Shared AutoLogoutChild As Boolean
    Public Shared LogoutChild As Boolean

    'Qc Printing
    Public Shared PrintSelect(20) As Boolean

    'Machine Entry
    Public Shared InstrumentTag As String
    Public Shared InstrumentModel As String
    Public Shared InstruLocation As String

    'Backup
    Public Shared iAutoBackupTime As Int32
    Public Shared dtBackupDate As Date
    Public Shared strBackupPath As String

    Public Shared Function FixNull(ByVal dbvalue As Object) As String
        If dbvalue Is DBNull.Value Then
            Return Nothing
        Else
            ' Numbers are converted directly, so 0 comes back as "0".
            If Not IsNumeric(dbvalue) Then
                ' An empty string comes back as a single space, while DBNull comes back as
                ' Nothing.
                If dbvalue = "" Then
                    Return " "
                Else
                    Return CType(dbvalue, String)
                End If
            Else
                Return CType(dbvalue, String)
            End If
        End If
    End Function
    '============================================================================================
    Public Shared Function FixDBNullBoo(ByVal dbvalue As Object) As Boolean
        If dbvalue Is DBNull.Value Then
            Return False
        Else
            ' Relies on implicit conversion, so a numeric 0 gives False and any other number gives
            ' True.
            Return dbvalue
        End If
    End Function
    '============================================================================================
    Public Shared Function FixNullDate(ByVal dbvalue As Object) As Date
        If dbvalue Is DBNull.Value Then
            ' A null column yields 1 January 2000, which callers cannot tell apart from a stored
            ' value of that date.
            Return #1/1/2000#
        Else
            Return CType(dbvalue, Date)
        End If
    End Function
    '============================================================================================
    ''' <summary>
    ''' A password is stored as its salted PBKDF2 key, "salt:key" in Base64, never as itself.
    ''' </summary>
    Public Shared Function PasswordHash(ByVal password As String) As String
        ' Salt(11) declares 12 bytes, which become 16 Base64 characters.
        Dim Salt(11) As Byte
        Using Rng As New RNGCryptoServiceProvider
            Rng.GetBytes(Salt)
        End Using
        ' Base64 never contains ':', so one split at the colon recovers the salt and the key.
        Return Convert.ToBase64String(Salt) & ":" & PasswordKey(password, Salt)
    End Function
    '============================================================================================
    Public Shared Function PasswordMatches(ByVal stored As String, ByVal password As String) As Boolean
        Try
            ' A stored value with no colon, or with a first part that is not Base64, throws here
            ' and drops to the plain comparison.
            Dim Parts() As String = stored.Split(":"c)
            Return String.Equals(PasswordKey(password, Convert.FromBase64String(Parts(0))), Parts(1))
        Catch
            ' A row saved before passwords were hashed holds the password itself.
            Return String.Equals(stored, password)
        End Try
    End Function
    '============================================================================================
    Private Shared Function PasswordKey(ByVal password As String, ByVal salt() As Byte) As String
        ' Changing the iteration count, the algorithm or the 24-byte length makes every existing
        ' hash fail to match.
        Using Pbkdf2 As New Rfc2898DeriveBytes(password, salt, 10000, HashAlgorithmName.SHA256)
            Return Convert.ToBase64String(Pbkdf2.GetBytes(24))
        End Using
    End Function
    '============================================================================================

End Class
