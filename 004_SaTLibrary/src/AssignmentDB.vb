''' <summary>
''' Reads and writes rows of the Assignments table through OleDb, turning each row into an
''' Assignment and each Assignment back into query parameters. Every method takes a fresh connection
''' from SaTDB.GetConnection, opens it inside Try and closes it in Finally, so no connection
''' outlives a call and OleDb errors reach the caller. Reads fill the Course link either from the
''' caller's Course or from CourseDB.GetCourse, while writes send only its SectionNumber string.
''' Delete and edit find their rows by matching stored column values, and adding reads back the
''' largest ID afterwards to number the new object.
''' </summary>
Public Class AssignmentDB

#Region "Assignment Class"

    ' Get All Assignments_________________________________________________________
    Public Shared Function GetAssignmentListForSectionNumber(ByVal course As Course) As List(Of Assignment)

        ' Declare an array list to store values
        Dim asList As New List(Of Assignment)

        ' Get db connection
        Dim cn As OleDb.OleDbConnection = SaTDB.GetConnection

        ' Create command
        Dim selectQuery As String =
            "SELECT ID, " +
            "SectionNumber, " +
            "Title, " +
            "Description, " +
            "DueDate, " +
            "Type, " +
            "PointsRecieved, " +
            "PointsPossible, " +
            "Status " +
            "FROM Assignments " +
            "WHERE SectionNumber = ? " +
            " ORDER BY DueDate ASC"

        ' Rows come back earliest due date first, so AssignmentList receives them already in due
        ' order.
        Dim cmd As New OleDb.OleDbCommand(selectQuery, cn)

        ' A Nothing SectionNumber is swapped for an empty string before binding, so the parameter
        ' never carries a null.
        cmd.Parameters.AddWithValue("SectionNumber", If(course.SectionNumber, ""))

        ' Open, read and close sit inside Try so that Finally closes the connection even when the
        ' reader throws, and an OleDbException is passed on to the caller.
        Try

            ' Open the connection
            cn.Open()

            ' Execute reader
            Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

            ' make sure the data exists 
            If dr.HasRows Then

                ' loop through all the records in the result set
                While dr.Read
                    ' A new object per row keeps each list entry independent of the others.
                    Dim assignment As New Assignment
                    ' Set properties
                    With assignment
                        .ID = dr("ID")
                        ' No lookup is made here: every assignment in the list points at the same
                        ' Course object the caller passed in, so a change to that Course shows on
                        ' all of them.
                        .SectionNumber = course
                        .Title = dr("Title")
                        .Description = dr("Description")
                        ' CDate converts the stored value, so a null DueDate throws here instead
                        ' of loading.
                        .DueDate = CDate(dr("DueDate"))
                        .Type = dr("Type")
                        ' Null point columns load as 0, so an ungraded row with no PointsRecieved
                        ' and PointsPossible 10 reads as 0 of 10.
                        If IsDBNull(dr("PointsRecieved")) Then .PointsRecieved = 0 Else .PointsRecieved = CDbl(dr("PointsRecieved"))
                        If IsDBNull(dr("PointsPossible")) Then .PointsPossible = 0 Else .PointsPossible = CDbl(dr("PointsPossible"))
                        .Status = dr("Status")
                    End With

                    ' Add assignment to arraylist
                    asList.Add(assignment)

                End While

                dr.Close()

            End If


            ' Deal with Exception
        Catch oleDbex As OleDb.OleDbException
            Throw oleDbex
        Finally
            ' Close connection
            cn.Close()
        End Try


        ' Return array list
        Return asList
    End Function

    ' Get Single Assignment_______________________________________________________
    Public Shared Function GetAssignment(ByVal assignmentID As Integer) As Assignment

        ' Get db connection
        Dim cn As OleDb.OleDbConnection = SaTDB.GetConnection

        ' Create command
        Dim selectQuery As String =
            "SELECT ID, " +
            "SectionNumber, " +
            "Title, " +
            "Description, " +
            "DueDate, " +
            "Type, " +
            "PointsRecieved, " +
            "PointsPossible, " +
            "Status " +
            "FROM Assignments " +
            "WHERE ID = ? " +
            "ORDER BY ID"
        ' OleDb binds by position, not by name, so the single ? takes this one value and the name
        ' is only a label.
        Dim cmd As New OleDb.OleDbCommand(selectQuery, cn)

        cmd.Parameters.AddWithValue("ID", assignmentID)

        ' Both branches below close the reader before returning, and Finally then closes the
        ' connection.
        Try
            ' Open the connection
            cn.Open()

            ' Execute the command
            Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader(CommandBehavior.SingleRow)

            ' Get a single assignment
            If dr.Read Then

                ' Create a new assignment
                Dim assignment As New Assignment

                ' Set properties
                With assignment
                    ' Unlike the list read, the Course is rebuilt from the Classes table by
                    ' CourseDB.GetCourse, which opens a second connection while this reader is
                    ' still open; if that section has no Classes row, SectionNumber ends up
                    ' Nothing.
                    .ID = CInt(dr("ID"))
                    .SectionNumber = CourseDB.GetCourse(CStr(dr("SectionNumber")))
                    .Title = dr("Title")
                    .Description = dr("Description")
                    .DueDate = CDate(dr("DueDate"))
                    .Type = dr("Type")
                    ' The same null-to-0 rule as the list read, so both reads give equal point
                    ' values for one row.
                    If IsDBNull(dr("PointsPossible")) Then .PointsPossible = 0 Else .PointsPossible = CDbl(dr("PointsPossible"))
                    If IsDBNull(dr("PointsRecieved")) Then .PointsRecieved = 0 Else .PointsRecieved = CDbl(dr("PointsRecieved"))
                    .Status = dr("Status")
                End With

                dr.Close()
                Return assignment
            Else
                dr.Close()
                ' Nothing means no row has this ID; AssignmentList.Save takes it as the sign that
                ' the assignment has not been stored yet.
                Return Nothing
            End If

            ' Deal with exception
        Catch oleDbex As OleDb.OleDbException
            Throw oleDbex
        Finally

            ' close connection
            cn.close()
        End Try
    End Function

    ' Delete Selected Assignment__________________________________________________
    Public Shared Function DeleteAssignment(ByVal assignment As Assignment) As Boolean

        'Get db connection
        Dim cn As OleDb.OleDbConnection = SaTDB.GetConnection

        ' Create command
        Dim deleteStatement As String =
            "DELETE FROM Assignments " +
            "WHERE ID = ? " +
            "AND SectionNumber = ? " +
            "AND Title = ? " +
            "AND Description = ? " +
            "AND DueDate = ? " +
            "AND Type = ? " +
            "AND PointsRecieved = ? " +
            "AND PointsPossible = ? " +
            "AND Status = ? "


        ' OleDb fills the nine ? markers strictly in the order the parameters are added below, so
        ' that order must follow the WHERE clause; renaming a parameter changes nothing,
        ' reordering one changes the match.
        Dim cmd As New OleDb.OleDbCommand(deleteStatement, cn)

        ' Set parameters where
        cmd.Parameters.AddWithValue("ID", assignment.ID)
        ' Each DbType is set after AddWithValue so the provider sends the stated type instead of
        ' inferring it from the .NET value, e.g. DueDate as a date and the points as doubles.
        cmd.Parameters("ID").DbType = DbType.Int32

        ' Only the section string of the linked Course is sent; an assignment whose SectionNumber
        ' is Nothing throws here before the query runs.
        cmd.Parameters.AddWithValue("SectionNumber", assignment.SectionNumber.SectionNumber)
        cmd.Parameters("SectionNumber").DbType = DbType.String

        cmd.Parameters.AddWithValue("Title", assignment.Title)
        cmd.Parameters("Title").DbType = DbType.String

        cmd.Parameters.AddWithValue("Description", assignment.Description)
        cmd.Parameters("Description").DbType = DbType.String

        cmd.Parameters.AddWithValue("DueDate", assignment.DueDate)
        cmd.Parameters("DueDate").DbType = DbType.Date

        cmd.Parameters.AddWithValue("Type", assignment.Type)
        cmd.Parameters("Type").DbType = DbType.String

        cmd.Parameters.AddWithValue("PointsRecieved", assignment.PointsRecieved)
        cmd.Parameters("PointsRecieved").DbType = DbType.Double

        cmd.Parameters.AddWithValue("PointsPossible", assignment.PointsPossible)
        cmd.Parameters("PointsPossible").DbType = DbType.Double

        cmd.Parameters.AddWithValue("Status", assignment.Status)
        cmd.Parameters("Status").DbType = DbType.String

        ' The row is deleted only if every column still equals the object's value; e.g. if the
        ' stored PointsRecieved is 9 but the object holds 8, nothing matches, rowCount is 0 and
        ' False comes back, which AssignmentList.Remove takes as the reason to keep the item in
        ' its list.
        Try
            ' Open the connection
            cn.Open()

            ' Execute the non Query
            Dim rowCount As Integer = cmd.ExecuteNonQuery()

            ' Send back a notification of what just occured
            If (rowCount > 0) Then
                Return True
            Else
                Return False
            End If
            ' Deal with Exception
        Catch oleDbex As OleDb.OleDbException
            Throw oleDbex

        Finally
            ' close the connection
            cn.Close()

        End Try
    End Function

    ' Edit Assignment_____________________________________________________________
    Public Shared Function EditAssignment(ByVal oldAssignment As Assignment,
                                          ByVal newAssignment As Assignment) As Boolean

        ' Get db connection
        Dim cn As OleDb.OleDbConnection = SaTDB.GetConnection


        ' Create command
        Dim updateStatement As String =
            "UPDATE Assignments " +
            "SET SectionNumber = ?, " +
            "Title = ?, " +
            "Description = ?, " +
            "DueDate = ?, " +
            "Type = ?, " +
            "PointsRecieved = ?, " +
            "PointsPossible = ?, " +
            "Status = ? " +
            "WHERE SectionNumber = ? " +
            "AND Title = ? " +
            "AND Description = ? " +
            "AND DueDate = ? " +
            "AND Type = ? " +
            "AND PointsRecieved = ? " +
            "AND PointsPossible = ? " +
            "AND Status = ? "

        ' Sixteen ? markers: the first eight take the new values for SET and the last eight the
        ' old values for WHERE, filled in the order the parameters are added.
        Dim cmd As New OleDb.OleDbCommand(updateStatement, cn)

        ' Set parameters

        cmd.Parameters.AddWithValue("SectionNumber", newAssignment.SectionNumber.SectionNumber)
        cmd.Parameters("SectionNumber").DbType = DbType.String

        cmd.Parameters.AddWithValue("Title", newAssignment.Title)
        cmd.Parameters("Title").DbType = DbType.String

        cmd.Parameters.AddWithValue("Description", newAssignment.Description)
        cmd.Parameters("Description").DbType = DbType.String

        cmd.Parameters.AddWithValue("DueDate", newAssignment.DueDate)
        cmd.Parameters("DueDate").DbType = DbType.Date

        cmd.Parameters.AddWithValue("Type", newAssignment.Type)
        cmd.Parameters("Type").DbType = DbType.String

        cmd.Parameters.AddWithValue("PointsRecieved", newAssignment.PointsRecieved)
        cmd.Parameters("PointsRecieved").DbType = DbType.Double

        cmd.Parameters.AddWithValue("PointsPossible", newAssignment.PointsPossible)
        cmd.Parameters("PointsPossible").DbType = DbType.Double

        cmd.Parameters.AddWithValue("Status", newAssignment.Status)
        cmd.Parameters("Status").DbType = DbType.String

        ' From here the old values fill the WHERE markers; ID is not among them, so every row
        ' whose eight columns equal the old assignment's is rewritten.
        cmd.Parameters.AddWithValue("oldSectionNumber", oldAssignment.SectionNumber.SectionNumber)
        cmd.Parameters("SectionNumber").DbType = DbType.String

        cmd.Parameters.AddWithValue("oldTitle", oldAssignment.Title)
        cmd.Parameters("Title").DbType = DbType.String

        cmd.Parameters.AddWithValue("oldDescription", oldAssignment.Description)
        cmd.Parameters("Description").DbType = DbType.String

        cmd.Parameters.AddWithValue("oldDueDate", oldAssignment.DueDate)
        cmd.Parameters("DueDate").DbType = DbType.Date

        cmd.Parameters.AddWithValue("oldType", oldAssignment.Type)
        cmd.Parameters("Type").DbType = DbType.String

        cmd.Parameters.AddWithValue("oldPointsRecieved", oldAssignment.PointsRecieved)
        cmd.Parameters("PointsRecieved").DbType = DbType.Double

        cmd.Parameters.AddWithValue("oldPointsPossible", oldAssignment.PointsPossible)
        cmd.Parameters("PointsPossible").DbType = DbType.Double

        cmd.Parameters.AddWithValue("oldStatus", oldAssignment.Status)
        cmd.Parameters("Status").DbType = DbType.String

        ' rowCount counts all matched rows, so True means at least one row changed, more than one
        ' when several rows held identical values; AssignmentList.Edit copies the new values into
        ' the old object only on True.
        Try
            ' Open the connection
            cn.Open()

            ' Execute the command
            Dim rowCount As Integer = cmd.ExecuteNonQuery()

            ' Return a boolean value based on the results
            If rowCount > 0 Then
                Return True
            Else
                Return False
            End If

            ' Deal with exception
        Catch oleDbex As OleDb.OleDbException
            Throw oleDbex

        Finally
            ' Close the connection
            cn.close()
        End Try

    End Function

    ' Add Assignment______________________________________________________________
    Public Shared Function AddAssignment(ByVal assignment As Assignment) As Integer

        ' Get db connection
        Dim cn As OleDb.OleDbConnection = SaTDB.GetConnection


        ' Create command
        Dim insertStatement As String =
            "INSERT INTO Assignments " +
            "(SectionNumber, Title, Description, DueDate, Type, PointsRecieved, PointsPossible, Status) " +
             "VALUES (?, ?, ?, ?, ?, ?, ?, ?)"

        ' The eight ? markers take the parameters in the order added, matching the column list; ID
        ' is left out of the insert.
        Dim cmd As New OleDb.OleDbCommand(insertStatement, cn)

        ' Add parameters to command
        cmd.Parameters.AddWithValue("SectionNumber", assignment.SectionNumber.SectionNumber)
        cmd.Parameters("SectionNumber").DbType = DbType.String

        cmd.Parameters.AddWithValue("Title", assignment.Title)
        cmd.Parameters("Title").DbType = DbType.String

        cmd.Parameters.AddWithValue("Description", assignment.Description)
        cmd.Parameters("Description").DbType = DbType.String

        cmd.Parameters.AddWithValue("DueDate", assignment.DueDate)
        cmd.Parameters("DueDate").DbType = DbType.Date

        cmd.Parameters.AddWithValue("Type", assignment.Type)

        cmd.Parameters.AddWithValue("PointsRecieved", assignment.PointsRecieved)
        cmd.Parameters("PointsRecieved").DbType = DbType.Double

        cmd.Parameters.AddWithValue("PointsPossible", assignment.PointsPossible)
        cmd.Parameters("PointsPossible").DbType = DbType.Double

        cmd.Parameters.AddWithValue("Status", assignment.Status)

        ' The insert and the MAX(ID) read run one after the other on the same open connection.
        Try
            ' Open the connection
            cn.Open()

            ' Execute the command
            cmd.ExecuteNonQuery()

            'Execute this statement to get the id of the last assignment written
            Dim lastAssignmentID As Integer
            ' The new row's ID is taken as the largest ID in the table after the insert; e.g. if
            ' that maximum is 42, the object's ID becomes 42 and 42 is returned.
            Dim cmdID As New OleDb.OleDbCommand("SELECT MAX(ID) FROM Assignments", cn)
            lastAssignmentID = CInt(cmdID.ExecuteScalar)
            ' Writing the ID back onto the passed object lets a later GetAssignment or
            ' DeleteAssignment, both of which match on ID, reach this row.
            assignment.ID = lastAssignmentID
            Return lastAssignmentID

            ' Deal with exception
        Catch oleDbex As OleDb.OleDbException
            Throw oleDbex

        Finally
            ' Close the connection
            cn.close()
        End Try

    End Function

#End Region


End Class
