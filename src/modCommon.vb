Imports System.Data.OleDb
Imports System.Web.UI
Imports System.IO

Public Module modCommon
    Public Const AppTitle As String = "Company Directory"
    Public Const AppVersion As String = "2.1"
    Public Const AppCompany As String = "Privitra Systems"
    Public Const AppCompanyURL As String = "http://www.privitrasystems.example"

    Public DBFileNameStoredInThisFile As String = "DBFileToUse.txt"
    Public DatabaseStructureFile As String = "Structure1.mdb"
    Public ServerDataPath As String
    Public ServerImagePath As String

    Public DatabaseFile As String

    Public ConnString As String
    ''' <summary>
    ''' One connection and one data set are shared by every session and request; loads and saves
    ''' hold a lock on the data set.
    ''' </summary>
    Public conDirectory As New OleDbConnection
    Public daConfig As OleDbDataAdapter
    Public daPeople As OleDbDataAdapter
    Public daDepts As OleDbDataAdapter
    Public daVendors As OleDbDataAdapter
    Public daVendorTypes As OleDbDataAdapter
    Public daLinks As OleDbDataAdapter
    Public cbConfig As OleDbCommandBuilder
    Public cbPeople As OleDbCommandBuilder
    Public cbDepts As OleDbCommandBuilder
    Public cbVendors As OleDbCommandBuilder
    Public cbVendorTypes As OleDbCommandBuilder
    Public cbLinks As OleDbCommandBuilder

    Public dsDirectory1 As New dsDirectory

    ''' <summary>
    ''' The administrator password is stored as "PBKDF2$salt$hash", both parts in Base64.
    ''' </summary>
    Public Function HashPassword(ByVal Password As String) As String
        Dim Salt(15) As Byte
        Security.Cryptography.RandomNumberGenerator.Create().GetBytes(Salt)
        Return "PBKDF2$" & Convert.ToBase64String(Salt) & "$" & DerivePassword(Password, Salt)
    End Function

    Public Function PasswordMatches(ByVal Password As String, ByVal Stored As String) As Boolean
        Dim Parts() As String = Stored.Split("$"c)
        ' A password stored before hashing is compared as it stands.
        If Parts.Length <> 3 OrElse Parts(0) <> "PBKDF2" Then Return Password = Stored
        Return DerivePassword(Password, Convert.FromBase64String(Parts(1))) = Parts(2)
    End Function

    Private Function DerivePassword(ByVal Password As String, ByVal Salt() As Byte) As String
        Using Derive As New Security.Cryptography.Rfc2898DeriveBytes(Password, Salt, 100000, Security.Cryptography.HashAlgorithmName.SHA256)
            Return Convert.ToBase64String(Derive.GetBytes(32))
        End Using
    End Function

    Public Function GetDBFileToUse() As String
        'Makes sure that the database file exists in the data directory
        'Returns the fully qualified path to the database, or an empty string if it cannot be created
        Dim strDBName As String
        Dim strFile As String = ""
        Dim StructureFile As String
        ' Its first field names the database file inside the data directory.
        Dim DBNameFile As String = ServerDataPath & DBFileNameStoredInThisFile

        'Structure file to copy from
        StructureFile = ServerDataPath & DatabaseStructureFile

        'Look for the DBFileNameStoredInThisFile, if it doesn't exist then use Data.mdb
        Try
            If File.Exists(DBNameFile) Then
                ' Input reads only the first comma-delimited field of the file.
                FileOpen(1, DBNameFile, OpenMode.Input)
                Input(1, strFile)
                FileClose(1)
            Else
                strFile = "Data.mdb"
            End If
        Catch ex As Exception
            ' Any read error falls back to the default file name.
            FileClose(1)
            strFile = "Data.mdb"
        End Try

        strDBName = ServerDataPath & strFile

        'If the DB file doesn't exist in the data directory then copy the structure file to it
        'that may happen on upgrades
        Try
            If Not File.Exists(strDBName) Then
                ' An existing file is never overwritten; only a missing one is created from the
                ' empty structure file.
                File.Copy(StructureFile,strDBName)
            End If
        Catch ex As Exception
            ' An empty string means no usable database; GetData then stops.
            Return ""
        End Try

        Return strDBName
    End Function

    Public Sub GetData()
        'Opens the databases and copies their data into the data set

        SyncLock dsDirectory1
            'Get the database to use
            DatabaseFile = GetDBFileToUse()

            ' DatabaseFile stays empty, so the next session start tries again.
            If DatabaseFile = "" Then
                Exit Sub
            End If

            'Build the connection string and database
            ConnString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DatabaseFile
            conDirectory.ConnectionString = ConnString

            daConfig = New OleDbDataAdapter("SELECT * from Config", conDirectory)
            daPeople = New OleDbDataAdapter("SELECT * from People", conDirectory)
            daDepts = New OleDbDataAdapter("SELECT * from Departments", conDirectory)
            daVendors = New OleDbDataAdapter("SELECT * from Vendors", conDirectory)
            daVendorTypes = New OleDbDataAdapter("SELECT * from VendorTypes", conDirectory)
            daLinks = New OleDbDataAdapter("SELECT * from Links", conDirectory)

            ' The builders generate the insert, update and delete commands SaveData relies on; each
            ' query result needs a primary key.
            cbConfig = New OleDbCommandBuilder(daConfig)
            cbPeople = New OleDbCommandBuilder(daPeople)
            cbDepts = New OleDbCommandBuilder(daDepts)
            cbVendors = New OleDbCommandBuilder(daVendors)
            cbVendorTypes = New OleDbCommandBuilder(daVendorTypes)
            cbLinks = New OleDbCommandBuilder(daLinks)

            'Fill
            daConfig.Fill(dsDirectory1, "Config")
            daPeople.Fill(dsDirectory1, "People")
            daDepts.Fill(dsDirectory1, "Departments")
            daVendors.Fill(dsDirectory1, "Vendors")
            daVendorTypes.Fill(dsDirectory1, "VendorTypes")
            daLinks.Fill(dsDirectory1, "Links")
        End SyncLock
    End Sub


    Public Sub SaveData(ByVal CallingPage As System.Web.UI.Page)
        ' Needs GetData to have built the adapters. Each table is written on its own, without a
        ' transaction, so tables written before a failure stay saved.
        SyncLock dsDirectory1
            daConfig.Update(dsDirectory1, "Config")
            daPeople.Update(dsDirectory1, "People")
            daDepts.Update(dsDirectory1, "Departments")
            daVendors.Update(dsDirectory1, "Vendors")
            daVendorTypes.Update(dsDirectory1, "VendorTypes")
            daLinks.Update(dsDirectory1, "Links")
        End SyncLock
    End Sub
End Module
