' Brings an OleDb database in line with an XML definition file: tables and columns listed there
' but missing are created, and seed rows are inserted when required row counts are not met. The
' constructor only stores the file name and builds the connection. checkAndUpdate then opens it,
' walks /tables/table through existsTable, existsColumn, createTable and createColumn, optionally
' runs isContentMissing and insertContent, and closes it. Each helper uses the shared myCon and
' needs it open, so they rely on running between that Open and Close. SQL errors inside the
' helpers are shown in message boxes and the run goes on.
Imports System.Xml
Imports System.Data
Imports System.Data.OleDb
Imports System.IO

Public Class DBCheck

    ''' <summary>
    ''' Stays empty when the file is missing, because the constructor then returns before myCon is
    ''' built, which makes checkAndUpdate return at once.
    ''' </summary>
    Private defFilename As String = ""
    Private myCon As OleDbConnection = Nothing

    Sub New(ByVal xmlFilename As String, ByVal provider As String, ByVal datasource As String)
        Dim conStr As String = ""

        'check if definitionfile is located
        If File.Exists(xmlFilename) Then
            defFilename = xmlFilename
        Else
            MessageBox.Show("can't find definitionfile: " & xmlFilename, "DBCheck.new", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        'create connectionstring
        conStr = "Provider=" & provider & ";"
        ' Gives "Provider=<provider>;Data Source=<datasource>"; creating the OleDbConnection does
        ' not open it, so a wrong path shows up later at myCon.Open.
        conStr &= "Data Source=" & datasource

        'try to base an OleDBConnection 
        Try
            myCon = New OleDbConnection(conStr)
        Catch ex As Exception
            MessageBox.Show("can't connect to DB : " & datasource & " with provider " & provider & vbCrLf & ex.Message, "DBCheck.new", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Closes only an open connection, then drops the reference, so a later checkAndUpdate call
    ''' does nothing.
    ''' </summary>
    Sub dispose()
        'close connection
        If (myCon IsNot Nothing) AndAlso myCon.State = ConnectionState.Open Then myCon.Close()
        myCon = Nothing
    End Sub

    ''' <summary>
    ''' do all the check and update the opened database to the latest version!
    ''' </summary>
    Sub checkAndUpdate(Optional ByVal withContent As Boolean = True)
        'check if there is something to do
        If myCon Is Nothing Then
#If DEBUG Then
            MessageBox.Show("no connection", "DBCheck.checkAndUpdate", MessageBoxButtons.OK, MessageBoxIcon.Warning)
#End If
            Return
        End If

        Dim tabName As String
        Dim colName As String

        'first open and read the definitionfile
        Dim myXMLDoc As New XmlDocument
        ' With no resolver, external DTDs and entities named in the definition file are not
        ' fetched.
        myXMLDoc.XmlResolver = Nothing
        myXMLDoc.Load(defFilename)


        Dim myXMLRootElement As XmlElement = myXMLDoc.DocumentElement
        Dim myXMLTables As XmlNodeList
        Dim myXMLTable As XmlNode
        Dim myXMLColumns As XmlNodeList
        Dim myXMLColumn As XmlNode

        'start with the tables
        myXMLTables = myXMLRootElement.SelectNodes("/tables/table")

        'check for valid nodecount
        If myXMLTables.Count = 0 Then
#If DEBUG Then
            MessageBox.Show("no tables in definitionfile", "DBCheck.udateDatabase", MessageBoxButtons.OK, MessageBoxIcon.Warning)
#End If
            Return
        End If

        'open connection
        myCon.Open()

        'loop for each table
        For Each myXMLTable In myXMLTables
            ' Table nodes are read as <table tablename="..."> holding <column name type primarykey
            ' [value]/> children; a missing tablename attribute throws here.
            tabName = myXMLTable.Attributes("tablename").Value

            ' For an existing table only missing columns are added; types of existing columns are
            ' never compared, and columns absent from the file stay.
            If Me.existsTable(tabName) Then
                'table exists: check for columns

                myXMLColumns = myXMLTable.SelectNodes("column")

                'check for valid nodecount
                If myXMLColumns.Count = 0 Then
#If DEBUG Then
                    MessageBox.Show("no table " & tabName & " has no columns!", "DBCheck.udateDatabase", MessageBoxButtons.OK, MessageBoxIcon.Warning)
#End If
                Else

                    'loop for each column
                    For Each myXMLColumn In myXMLColumns
                        colName = myXMLColumn.Attributes("name").Value
                        If Me.existsColumn(tabName, colName) Then

                            'column exists

                        Else
                            'column does not exists: create column
                            Me.createColumn(tabName, myXMLColumn)
                        End If
                    Next
                End If
            Else
                'table does not exist - create it
                Me.createTable(myXMLTable)
            End If
        Next

        If withContent Then
            'do the update only if  required values are below row values
            myXMLTable = myXMLRootElement.SelectSingleNode("/tables/required")
            ' When the file has no /tables/required node, isContentMissing returns False and no
            ' rows are inserted.
            If Me.isContentMissing(myXMLTable) Then

                ' update content
                myXMLTables = myXMLRootElement.SelectNodes("/tables/content")

                'check for valid nodecount
                If myXMLTables.Count = 0 Then
#If DEBUG Then
                    MessageBox.Show("no tables in content of definitionfile", "DBCheck.udateDatabase", MessageBoxButtons.OK, MessageBoxIcon.Warning)
#End If
                Else
                    'loop for each node
                    For Each myXMLTable In myXMLTables
                        ' No row is tested for prior existence, so every content node is inserted
                        ' again each time the check triggers.
                        insertContent(myXMLTable)
                    Next
                End If
            End If
        End If
        'close the connection
        myCon.Close()
    End Sub

    Private Function existsColumn(ByVal tabName As String, ByVal colName As String) As Boolean
        'create sql statement and check

        Dim OleDbCom As New OleDbCommand
        Dim content As String = "SELECT " & colName & " FROM " & tabName

        OleDbCom.Connection = myCon
        OleDbCom.CommandText = content

        Try
            ' Probes the column by running SELECT col FROM tab and reading any exception as
            ' "missing"; a failure for another reason also counts as missing and leads to an ALTER
            ' TABLE.
            OleDbCom.ExecuteNonQuery()
        Catch ex As Exception
            'seems the column is not there
            Return False
        End Try

        Return True

    End Function

    Private Function existsTable(ByVal tabName As String) As Boolean
        Dim i As Integer
        Dim tabList As DataTable
        Dim tabRow As DataRow

        ' The restriction array leaves catalog, schema and name open and asks for TABLE_TYPE
        ' "TABLE", so views and system tables are not matched.
        tabList = myCon.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})

        'loop for each table in recodset
        For i = 0 To tabList.Rows.Count - 1

            'check next table
            tabRow = tabList.Rows(i)
            If tabRow("Table_name") = tabName Then
                'there is the table
                Return True

            End If

        Next

        'seems there is no table
        Return False
    End Function

    ''' <summary>
    ''' Builds up to three statements for one column node. Example: name="Prio" type="INTEGER"
    ''' primarykey="false" value="0" on table T runs "ALTER TABLE T ADD Prio INTEGER" and then
    ''' "UPDATE T SET Prio=0", which sets every existing row.
    ''' </summary>
    Private Sub createColumn(ByVal tabName As String, ByVal colNode As XmlNode)

        Dim OleDbCom As New OleDbCommand
        Dim content As String = "ALTER TABLE "
        Dim contentp As String = "ALTER TABLE "
        Dim contentu As String = "UPDATE "
        Dim bNeedPrimKey = False
        Dim bNeedUpdate = False

        content &= tabName & " ADD "
        contentp &= tabName & " ADD PRIMARY KEY ( "
        contentu &= tabName & " SET "

        content &= colNode.Attributes("name").Value & " " & colNode.Attributes("type").Value

        ' Boolean.Parse needs primarykey present and reading True or False in any case; anything
        ' else throws outside the Try.
        If Boolean.Parse(colNode.Attributes("primarykey").Value) Then
            contentp = contentp & colNode.Attributes("name").Value
            bNeedPrimKey = True
        End If

        If colNode.Attributes("value") IsNot Nothing Then
            contentu = contentu & colNode.Attributes("name").Value & "=" & colNode.Attributes("value").Value
            bNeedUpdate = True
        End If

        contentp = contentp & " )"

        OleDbCom.Connection = myCon
        OleDbCom.CommandText = content
        ' All statements share one Try: a failed ADD skips the key and update, and the message
        ' shows whichever statement was running.
        Try
            OleDbCom.ExecuteNonQuery()
            If bNeedPrimKey Then
                OleDbCom.CommandText = contentp
                OleDbCom.ExecuteNonQuery()
            End If

            If bNeedUpdate Then
                OleDbCom.CommandText = contentu
                OleDbCom.ExecuteNonQuery()
            End If


        Catch ex As Exception
            'something went wrong
            MessageBox.Show(OleDbCom.CommandText & vbCrLf & ex.Message, "DBCheck.createColumn", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Example: columns A INTEGER (key) and B TEXT give "CREATE TABLE T (A INTEGER, B TEXT, PRIMARY
    ''' KEY ( A ))"; with no key column the trailing ", " is cut, giving "CREATE TABLE T (A INTEGER,
    ''' B TEXT )". Several key columns form one composite key.
    ''' </summary>
    Private Sub createTable(ByVal myNode As XmlNode)

        Dim OleDbCom As New OleDbCommand
        Dim content As String = "CREATE TABLE "
        Dim myXMLColumn As XmlNode
        Dim bNeedPrimKey = False
        Dim contentprim As String = ""

        content &= myNode.Attributes("tablename").Value
        content &= " ("

        Dim myXMLColumns As XmlNodeList
        myXMLColumns = myNode.SelectNodes("column")

        'loop for each column
        For Each myXMLColumn In myXMLColumns
            content = content & myXMLColumn.Attributes("name").Value & " " & myXMLColumn.Attributes("type").Value & ", "

            If Boolean.Parse(myXMLColumn.Attributes("primarykey").Value) Then
                'add to primary key
                contentprim = contentprim & myXMLColumn.Attributes("name").Value & ", "
                bNeedPrimKey = True
            End If

        Next

        'process primary key
        If bNeedPrimKey Then
            'remove last "," in prim
            contentprim = contentprim.Substring(0, contentprim.Length - 2)

            ' append to string
            content &= "PRIMARY KEY ( " & contentprim & " ))"
        Else
            'remove last "," in content
            content = content.Substring(0, content.Length - 2)

            ' append to string
            content &= " )"
        End If

        OleDbCom.Connection = myCon
        OleDbCom.CommandText = content
        Try
            OleDbCom.ExecuteNonQuery()
        Catch ex As Exception
            'something went wrong
            MessageBox.Show(OleDbCom.CommandText & vbCrLf & ex.Message, "DBCheck.createTable", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' For each &lt;table name value&gt; under required, counts rows and returns True at the first
    ''' table whose count is at or below value; value="5" triggers on a table with 5 rows, and later
    ''' tables are not queried.
    ''' </summary>
    Private Function isContentMissing(ByVal nodeRoot As XmlNode) As Boolean
        Dim realCount As Integer
        Dim reqCount As Integer
        Dim tabNode As XmlNode
        Dim OleDbDatR As OleDbDataReader

        'check for something to do
        If nodeRoot Is Nothing Then Return False

        'setup a new Command
        Dim OleDbCom As New OleDbCommand
        OleDbCom.Connection = myCon

        'loop for each table
        For Each tabNode In nodeRoot.SelectNodes("table")

            'get Count of table
            OleDbCom.CommandText = "SELECT count(*) FROM " & tabNode.Attributes("name").Value

            OleDbDatR = OleDbCom.ExecuteReader(CommandBehavior.Default)

            While OleDbDatR.Read()
                realCount = OleDbDatR.GetInt32(0)
            End While

            If Not (OleDbDatR Is Nothing) AndAlso Not (OleDbDatR.IsClosed) Then OleDbDatR.Close()

            'get File-required value
            reqCount = Integer.Parse(tabNode.Attributes("value").Value)


            If realCount <= reqCount Then
                Return True
            End If

        Next

        'seems everything is present
        Return False

    End Function

    ''' <summary>
    ''' TEXT values go in as ? parameters added in placeholder order, since OleDb binds them by
    ''' position; other values are pasted literally. Example: Name TEXT "x" and Nr INTEGER 3 give
    ''' "INSERT INTO T (Name, Nr ) VALUES (?, 3 )" with one parameter.
    ''' </summary>
    Private Sub insertContent(ByVal myNode As XmlNode)

        Dim OleDbCom As New OleDbCommand
        Dim content As String = "INSERT INTO "
        Dim contentfor As String = " VALUES ("

        content &= myNode.Attributes("tablename").Value
        content &= " ("

        Dim myXMLColumn As XmlNode

        Dim myXMLColumns As XmlNodeList
        myXMLColumns = myNode.SelectNodes("column")

        'loop for each column
        For Each myXMLColumn In myXMLColumns
            content = content & myXMLColumn.Attributes("name").Value & ", "

            'adding also the values
            If myXMLColumn.Attributes("type").Value = "TEXT" Then
                contentfor = contentfor & "?, "
                OleDbCom.Parameters.AddWithValue(myXMLColumn.Attributes("name").Value, myXMLColumn.Attributes("value").Value)
            Else
                contentfor = contentfor & myXMLColumn.Attributes("value").Value & ", "
            End If
        Next

        'remove last ", " from content
        content = content.Substring(0, content.Length - 2)
        content &= " ) "

        'remove last ", " from contentfor
        contentfor = contentfor.Substring(0, contentfor.Length - 2)
        contentfor &= " )"

        OleDbCom.Connection = myCon
        OleDbCom.CommandText = content & contentfor

        Try
            OleDbCom.ExecuteNonQuery()
        Catch ex As Exception
            'something went wrong
            MessageBox.Show(OleDbCom.CommandText & vbCrLf & ex.Message, "DBCheck.insertContent", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub
End Class
