Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module Module1
    Public gDomain As AdminTypeLibrary.Domain
    Public gSystem As AdminTypeLibrary.System
    ''' <summary>
    ''' Short caps the count at 32767.
    ''' </summary>
    Public ItemCnt As Short
    ''' <summary>
    ''' Stays Nothing until it is ReDim'd, so check it before indexing.
    ''' </summary>
    Public UserData() As UserStruct
    Public UserData1 As New ArrayList
    Public FieldOrder As New ArrayList
    Public blnConnectFlag, blnLoadDataFlag As Boolean
    ''' <summary>
    ''' Allowed range for MailboxExpDate. An unset Date field holds #1/1/0001#, which lies below
    ''' MinExpDate.
    ''' </summary>
    Public ReadOnly MinExpDate As Date = #1/1/1970#
    Public ReadOnly MaxExpDate As Date = #1/1/2038#
    Public Structure UserStruct
        Dim LName As String
        Dim GName As String
        Dim DN As String 'no output
        Dim SelectedDO As String 'no output
        Dim SelectedPO As String 'no output
        Dim ObjID As String 'no output
        Dim Dept As String 'not available with object creator
        Dim Password As String
        Dim Visibility As String 'no output - no database interaction available
        Dim PhoneNumber As String 'not available with object creator
        Dim FID As String
        Dim PrefEmailID As String
        Dim FaxNumber As String
        Dim LDAPAuthentication As String 'output is LDAP, GW for Authentication
        Dim MailboxExpDate As Date
    End Structure
End Module
