' Builds the two connection strings the program uses. The main one is assembled from four stored
' values, each passed through DF.fnReturnDecrypt with a key. The other is a Jet OLE DB string for
' the local fingerprint database file.
Imports NControlLibrary3

Module VARS_DBCONNECT
    Private dbconnID As String = "jkighfdecia`d^]b[Z]^WWZTWSRSOOSTKOHIJNEFBC"
    Private dbconnPWD As String = "ddcba`a_][\\Z_]W[ZTWSRROOPRKQNHLIEEJB"
    Private dbconnName As String = "ifcgc`_d]d`ZX^W[[TRSRTNOMOKKIIJLELFB"
    Public dbconnServer As String = "}~{y{xywuztrupornljkingfgdcbb`c^]``Z`[WYZTWWQWSNOOKQNHHJELGB"

    Private strHwan As String = "YOUR_DECRYPT_KEY"

    ''' <summary>
    ''' Relative path. ConnectionFingerDB resolves it against the program folder.
    ''' </summary>
    Public VAR_FINGERDB_PATH As String = ".\data\FingerDB.mdb"

    ''' <summary>
    ''' Only the ID and password use strHwan as the key. The catalog and server values each get
    ''' their own key argument.
    ''' </summary>
    Function ConnectionString() As String
        Return "User ID=" & DF.fnReturnDecrypt(dbconnID, strHwan) & "; Password=" & DF.fnReturnDecrypt(dbconnPWD, strHwan) _
               & "; Initial Catalog=" & DF.fnReturnDecrypt(dbconnName, "RaldeLin") & "; Data Source=" & DF.fnReturnDecrypt(dbconnServer, "YOUR_SERVER_DECRYPT_KEY")
    End Function

    Function ConnectionFingerDB() As String
        ' A relative path resolves against the program folder, not the current working
        ' directory.
        Return "Provider=Microsoft.Jet.OLEDB.4.0;User ID=Admin;Data Source=" + System.IO.Path.GetFullPath(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, VAR_FINGERDB_PATH))
    End Function
End Module
