Imports talnotec.Common.Bus
Imports talnotec.db
Imports talnotec.db.SQL
Imports Xunit

' Jobs that need no server: DAO SQL translation, connection strings and user names/passwords,
' XML ID-list parameters.
Public Class OfflineTests

    <Fact>
    Public Sub DaoSqlIsTranslatedForSqlServer()
        ' IIF becomes CASE WHEN and CLNG becomes CONVERT(Int,…). True and False outside quotes
        ' become -1 and 0, while the quoted 'True' and the alias FalseCount stay as they are. The
        ' trailing semicolon is dropped.
        Assert.Equal("SELECT  CASE WHEN a>0 THEN CONVERT(Int,b) ELSE 'True' END  AS FalseCount FROM T WHERE x=-1 AND y=0",
                     SBDBSQL.DBDAOSQLToADO("SELECT IIF(a>0,CLNG(b),'True') AS FalseCount FROM T WHERE x=True AND y=False;",
                                           SBConst.SBADODatabaseType.SQLServer))
        ' The column list is the select list's aliases, which ends at FROM.
        Assert.Equal("INSERT INTO LampArchive (OldID,OldRoom) SELECT ID AS OldID, Room AS OldRoom FROM Lamp WHERE Lit = 0",
                     SBDBSQL.DBDAOSQLToADO("INSERT INTO LampArchive SELECT ID AS OldID, Room AS OldRoom FROM Lamp WHERE Lit = False",
                                           SBConst.SBADODatabaseType.SQLServer))
    End Sub

    <Fact>
    Public Sub ServerSectionsAndDeleteStarFollowTheDatabaseType()
        ' FORMATN becomes COALESCE(…,0), DELETE * becomes DELETE, and the SB_SRVC section is kept
        ' only when the target database type matches it.
        Const dao As String = "DELETE * FROM T WHERE a=1 SB_SRVC(SQLSERVER,AND b=FORMATN(c))"
        Assert.Equal("DELETE FROM T WHERE a=1 AND b=COALESCE(c,0)", SBDBSQL.DBDAOSQLToADO(dao, SBConst.SBADODatabaseType.SQLServer))
        ' For Access the SQL Server section is removed, leaving the blank that came before it.
        Assert.Equal("DELETE FROM T WHERE a=1 ", SBDBSQL.DBDAOSQLToADO(dao, SBConst.SBADODatabaseType.Access))
        ' Back to back, each section is resolved.
        Const twoSections As String = "SELECT * FROM T WHERE a=1 SB_SRVC(ACCESS,AND b=-1)SB_SRVC(SQLSERVER,AND b<>0)"
        ' Only the section for the chosen type survives; the other section is removed completely.
        Assert.Equal("SELECT * FROM T WHERE a=1 AND b<>0", SBDBSQL.DBDAOSQLToADO(twoSections, SBConst.SBADODatabaseType.SQLServer))
        Assert.Equal("SELECT * FROM T WHERE a=1 AND b=-1", SBDBSQL.DBDAOSQLToADO(twoSections, SBConst.SBADODatabaseType.Access))
    End Sub

    <Fact>
    Public Sub ConnectionStringsAreBuiltFromTagsAndParts()
        ' A password containing ";" is wrapped in double quotes so that it cannot end its
        ' key=value pair.
        Assert.Equal("user=bob;password=""x;1""", SBDB.GenerateConnectionString("user=|USER|;password=|PASSWORD|", "bob", "x;1"))
        ' The tags are replaced without touching the rest; this comparison ignores case.
        Assert.Equal("Data Source=127.0.0.1,1;User ID=bob;Password=pw",
                     SBDB.GenerateConnectionString("Data Source=127.0.0.1,1;User ID=|USER|;Password=|PASSWORD|", "bob", "pw"),
                     ignoreCase:=True)
#Disable Warning BC40008
        ' The parts come out in a fixed order, and the extra text is appended with a closing ";".
        Assert.Equal("Application Name=app;User ID=bob;password=pw;Initial Catalog=db;Data Source=srv;Pooling=false;",
                     SBDB.ReturnConnectionString("app", "bob", "pw", "db", "srv", False, "Pooling=false", False))
        ' With the two flags True, the user name and password are left out and the string is built
        ' for integrated security with a Provider prefix.
        Assert.Equal("Provider=SQLOLEDB.1;Initial Catalog=db;Data Source=srv;Integrated Security=SSPI;",
                     SBDB.ReturnConnectionString("", "bob", "pw", "db", "srv", True, "", True))
#Enable Warning BC40008
    End Sub

    <Fact>
    Public Sub UserNamesAreCleanedAndPasswordsChecked()
        ' Spaces and "!" are removed, while dots, hyphens and non-ASCII letters are kept.
        Assert.Equal("Matti.Meikäläinen-2", SBDB.RemoveInvalidUserIDChars("Matti. Meikäläinen-2!"))
        ' Database names lose dots and hyphens as well.
        Assert.Equal("MattiMeikäläinen2", SBDB.RemoveInvalidDBNameChars("Matti.Meikäläinen-2!"))
        Assert.True(SBDB.IsValidPassword("abc123"))
        ' Six characters made of letters and a dot are accepted.
        Assert.True(SBDB.IsValidPassword("abcde."))
        ' Too short, digits only, letters and signs only, too long, a character outside the set.
        For Each bad In {"ab1", "123456", "abc#de", "abcdefgh12345678", "abc 123"}
            Assert.False(SBDB.IsValidPassword(bad), bad)
        Next
    End Sub

    <Fact>
    Public Sub IdListsBecomeXmlFragments()
        Dim id1 As New Guid("11111111-2222-3333-4444-555555555555")
        ' One GUID gives one ID element, in lowercase hyphenated form, with no line breaks.
        Assert.Equal("<SBGuidList><ID>11111111-2222-3333-4444-555555555555</ID></SBGuidList>",
                     clsBSBXmlParameter.MakeGuidIDListXmlString({id1}))
        ' An empty list gives "", not an empty SBGuidList element.
        Assert.Equal("", clsBSBXmlParameter.MakeGuidIDListXmlString(New Guid() {}))
        Dim table As New DataTable()
        table.Columns.Add("Code")
        table.Rows.Add("A")
        table.Rows.Add("B")
        Dim xml As String = clsBSBXmlParameter.MakeStringIDListXmlString(table, "Code")
        ' LF is turned into CRLF and any CR CR LF is collapsed back, so the check passes whichever
        ' line ending the XML uses.
        Assert.Contains("<SBGuidList>" & vbCrLf & "    <ID>A</ID>", xml.Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf))
        ' The DocumentElement root that DataTable.WriteXml uses by default must not appear.
        Assert.DoesNotContain("DocumentElement", xml)
    End Sub

End Class
