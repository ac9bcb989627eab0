''' <summary>
''' Reads and writes rows of the Classes table, mapping SectionNumber, ClassName and Instructor onto
''' Course objects. Every method opens its own connection from SaTDB.GetConnection and closes it in
''' Finally, passing OleDb errors on to the caller. Courses built by the reads get no assignments
''' loaded, and GetCourse serves both CourseList.Save and AssignmentDB.GetAssignment. Delete and
''' edit locate their row by matching all three stored columns, not by section number alone.
''' </summary>
Public Class CourseDB

#Region "Get Roster"

    ''' <summary>
    ''' Returns every course ordered by section number; CourseList.Fill builds its items from this
    ''' list.
    ''' </summary>
    Public Shared Function GetCourses() As List(Of Course)

        Dim courses As New List(Of Course)

        ' Get db connection
        Dim cn As OleDb.OleDbConnection = SaTDB.GetConnection

        'Create command
        Dim selectQuery As String = "SELECT SectionNumber, ClassName, Instructor " +
            "FROM Classes ORDER BY SectionNumber "

        Dim cmd As OleDb.OleDbCommand = New _
        OleDb.OleDbCommand(selectQuery, cn)

        Dim dr As OleDb.OleDbDataReader

        ' Try to open, execute then close command
        Try

            ' Open the connection
            cn.Open()

            ' Get reader
            dr = cmd.ExecuteReader()

            ' Create new course object and register values from db
            While dr.Read
                ' Each row becomes a new Course; the text columns are assigned straight from the
                ' reader, so a null ClassName or Instructor fails the conversion to String and
                ' throws.
                Dim course As New Course

                With course
                    .SectionNumber = dr("SectionNumber")
                    .Name = dr("ClassName")
                    .Instructor = dr("Instructor")
                End With

                courses.Add(course)

            End While

            ' Close the reader
            dr.Close()

            ' Deal with exception
        Catch oleDbex As OleDb.OleDbException
            Throw oleDbex

        Finally
            ' Close connection
            cn.Close()
        End Try

        ' Return arraylist
        Return courses

    End Function

    ''' <summary>
    ''' Runs the same query and mapping as GetCourses and gives the same result.
    ''' </summary>
    Public Shared Function GetCourseList() As List(Of Course)

        Dim courses As New List(Of Course)

        ' Get db connection
        Dim cn As OleDb.OleDbConnection = SaTDB.GetConnection

        ' Create command

        Dim selectQuery As String = "SELECT SectionNumber, ClassName, Instructor " +
        "FROM Classes ORDER BY SectionNumber "

        Dim cmd As OleDb.OleDbCommand = New _
        OleDb.OleDbCommand(selectQuery, cn)

        Try

            ' Open connection

            cn.Open()

            ' Get data
            Dim dr As OleDb.OleDbDataReader

            ' Execute reader
            dr = cmd.ExecuteReader()

            ' Loop through each set of data
            While dr.Read
                Dim course As New Course

                With course
                    .SectionNumber = dr("SectionNumber")
                    .Name = dr("ClassName")
                    .Instructor = dr("Instructor")
                End With

                courses.Add(course)
            End While
            ' Close reader
            dr.Close()

            ' Deal with exception
        Catch oleDbex As OleDb.OleDbException
            Throw oleDbex


        Finally
            ' Close connection
            cn.Close()
        End Try

        ' Return the arraylist
        Return courses
    End Function

#End Region

#Region "Get Single Course"

    ''' <summary>
    ''' Looks up one course by section number and returns Nothing when none matches;
    ''' AssignmentDB.GetAssignment uses it to rebuild an assignment's Course, and CourseList.Save
    ''' uses Nothing to choose between add and edit.
    ''' </summary>
    Public Shared Function GetCourse(ByVal sectionNumber As String) As Course

        ' Get db connection
        Dim cn As OleDb.OleDbConnection = SaTDB.GetConnection

        ' Create command
        Dim selectQuery As String = "SELECT SectionNumber, ClassName, Instructor " +
        "FROM Classes WHERE SectionNumber = ? "

        Dim cmd As New OleDb.OleDbCommand(selectQuery, cn)

        cmd.Parameters.AddWithValue("SectionNumber", sectionNumber)

        ' Open, read and close run inside Try so that Finally closes the connection on every path,
        ' including both returns below.
        Try
            cn.Open()

            ' SingleRow asks the provider for at most one row, so if several rows shared a section
            ' number only one would be used.
            Dim dr As OleDb.OleDbDataReader = _
            cmd.ExecuteReader(CommandBehavior.SingleRow)

            ' Get new course from reader
            If dr.Read Then

                Dim course As New Course

                With course
                    .SectionNumber = dr("SectionNumber")
                    .Name = dr("ClassName")
                    .Instructor = dr("Instructor")
                End With

                dr.Close()
                Return course
            Else
                dr.Close()
                Return Nothing

            End If

            ' Deal with exception
        Catch oleDbex As OleDb.OleDbException
            Throw oleDbex
        Finally
            ' Close connection
            cn.Close()
        End Try

    End Function

#End Region

#Region "Delete Course"

    ''' <summary>
    ''' Returns True only when a row with all three values equal to the course's was removed; e.g. a
    ''' course whose Instructor was changed in memory but not saved matches nothing, returns False,
    ''' and CourseList.Remove then keeps it in its list.
    ''' </summary>
    Public Shared Function DeleteCourse(ByVal course As Course) As Boolean

        'Get db connection
        Dim cn As OleDb.OleDbConnection = SaTDB.GetConnection

        ' Create command
        Dim deleteStatement As String =
            "DELETE FROM Classes " +
            "WHERE SectionNumber = ? " +
            "AND ClassName = ? " +
            "AND Instructor = ? "

        ' OleDb fills the three ? markers in the order the parameters are added, so that order
        ' must follow the WHERE clause.
        Dim cmd As New OleDb.OleDbCommand(deleteStatement, cn)

        ' Set Parameters

        cmd.Parameters.AddWithValue("SectionNumber", course.SectionNumber)
        ' Setting String explicitly stops the provider from inferring the type from the value.
        cmd.Parameters("SectionNumber").DbType = DbType.String
        cmd.Parameters.AddWithValue("ClassName", course.Name)
        cmd.Parameters("ClassName").DbType = DbType.String
        cmd.Parameters.AddWithValue("Instructor", course.Instructor)
        cmd.Parameters("Instructor").DbType = DbType.String

        Try

            ' Open the connection
            cn.Open()

            ' execute the non query
            Dim rowCount As Integer = cmd.ExecuteNonQuery()

            ' report success or failure
            If rowCount > 0 Then
                Return True
            Else
                Return False
            End If

        Catch oleDbex As OleDb.OleDbException
            Throw oleDbex
        Finally
            ' Close the connection
            cn.close()
        End Try

    End Function

#End Region

#Region "Edit Course"

    ''' <summary>
    ''' Updates the row matching all three old values to the three new ones, so the section number
    ''' itself can change; True means at least one row was updated.
    ''' </summary>
    Public Shared Function EditCourse(ByVal oldCourse As Course, ByVal newCourse As Course) As Boolean

        Dim cn As OleDb.OleDbConnection = SaTDB.GetConnection

        ' Create command
        Dim updateStatement As String =
            "UPDATE Classes " +
            "SET SectionNumber = ?, " +
            "ClassName = ?, " +
            "Instructor = ? " +
            "WHERE SectionNumber = ? " +
            "AND ClassName = ? " +
            "AND Instructor = ? "

        ' Six positional markers: the first three take the new values for SET and the last three
        ' the old values for WHERE, in the order added below.
        Dim cmd As New OleDb.OleDbCommand(updateStatement, cn)

        cmd.Parameters.AddWithValue("SectionNumber", newCourse.SectionNumber)
        cmd.Parameters("SectionNumber").DbType = DbType.String

        cmd.Parameters.AddWithValue("ClassName", newCourse.Name)
        cmd.Parameters("ClassName").DbType = DbType.String

        cmd.Parameters.AddWithValue("Instructor", newCourse.Instructor)
        cmd.Parameters("Instructor").DbType = DbType.String

        ' From here the old values feed the WHERE markers.
        cmd.Parameters.AddWithValue("OldSectionNumber", oldCourse.SectionNumber)
        cmd.Parameters("SectionNumber").DbType = DbType.String

        cmd.Parameters.AddWithValue("OldClassName", oldCourse.Name)
        cmd.Parameters("ClassName").DbType = DbType.String

        cmd.Parameters.AddWithValue("OldInstructor", oldCourse.Instructor)
        cmd.Parameters("Instructor").DbType = DbType.String

        Try

            ' Open the connection
            cn.Open()

            ' Execute the command
            Dim rowCount As Integer = cmd.ExecuteNonQuery()

            ' Return the bool value based on the executed event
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
            cn.Close()
        End Try
    End Function

#End Region

#Region "Add Course"

    ''' <summary>
    ''' Inserts one row and returns the section number taken from the passed course, not read back
    ''' from the table, since the caller supplies that value in the insert.
    ''' </summary>
    Public Shared Function AddCourse(ByVal course As Course) As String

        Dim cn As OleDb.OleDbConnection = SaTDB.GetConnection

        Dim insertStatement As String =
            "INSERT INTO Classes " +
            "(SectionNumber, ClassName, Instructor) " +
             "VALUES (?, ?, ?)"

        Dim cmd As New OleDb.OleDbCommand(insertStatement, cn)

        cmd.Parameters.AddWithValue("SectionNumber", course.SectionNumber)
        cmd.Parameters("SectionNumber").DbType = DbType.String

        cmd.Parameters.AddWithValue("ClassName", course.Name)
        cmd.Parameters("ClassName").DbType = DbType.String

        cmd.Parameters.AddWithValue("Instructor", course.Instructor)
        cmd.Parameters("Instructor").DbType = DbType.String

        ' If the provider rejects the insert, its OleDbException leaves the method before the
        ' return, so a returned value means the insert ran.
        Try
            ' Open the connection
            cn.Open()

            ' Execute the command
            cmd.ExecuteNonQuery()

            ' return section number
            Return course.SectionNumber


            ' Deal with exception
        Catch oleDbex As OleDb.OleDbException
            Throw oleDbex
        Finally
            ' Close the connection
            cn.Close()

        End Try


    End Function

#End Region

End Class
