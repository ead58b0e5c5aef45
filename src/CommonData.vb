Option Compare Text
Option Explicit On


Public Class CommonData

    ''' <summary>
    ''' Shared fields hold one copy for the whole application, so every form reads and writes the
    ''' same session values.
    ''' </summary>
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
            If Not IsNumeric(dbvalue) Then
                ' An empty text value comes back as a single space rather than an empty string,
                ' while DBNull gives Nothing.
                If dbvalue = "" Then
                    Return " "
                Else
                    Return CType(dbvalue, String)
                End If
            Else
                ' Numeric values skip the empty check and convert straight to text.
                Return CType(dbvalue, String)
            End If
        End If
    End Function
    '============================================================================================
    Public Shared Function FixDBNullBoo(ByVal dbvalue As Object) As Boolean
        If dbvalue Is DBNull.Value Then
            Return False
        Else
            ' Non-null values are converted to Boolean on return.
            Return dbvalue
        End If
    End Function
    '============================================================================================
    Public Shared Function FixNullDate(ByVal dbvalue As Object) As Date
        If dbvalue Is DBNull.Value Then
            ' DBNull dates fall back to this fixed default instead of failing.
            Return "#01/01/2000 00:00:00 PM#"
        Else
            Return CType(dbvalue, Date)
        End If
    End Function
    '============================================================================================

End Class
