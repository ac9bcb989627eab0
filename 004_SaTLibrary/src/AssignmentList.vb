''' <summary>
''' A list of assignments whose Add, Remove and Edit write to the database as well as memory.
''' </summary>
Public Class AssignmentList
    Inherits List(Of Assignment)

    ''' <summary>
    ''' Does the same as Fill. Both append the course's assignments, ordered by due date, without
    ''' clearing the list first.
    ''' </summary>
    Public Sub FillForSectionNumber(ByVal course As Course)

        ' Create new assignment
        Dim assignment As Assignment

        ' Loop through each assignment list based on the course section number and add to assignmentlist
        For Each assignment In AssignmentDB.GetAssignmentListForSectionNumber(course)
            MyBase.Add(assignment)
        Next

    End Sub

    Public Sub Fill(ByVal course As Course)

        ' Create new assignment
        Dim assignment As Assignment

        ' Loop through each assignment list based on the course section number and add to assignmentlist
        For Each assignment In AssignmentDB.GetAssignmentListForSectionNumber(course)
            MyBase.Add(assignment)
        Next

    End Sub

    ' Saves the objects to the database
    Public Sub Save()

        ' Add each assignment the database lacks (giving it its ID) and write the others over their stored rows
        For Each assignment As Assignment In Me
            Dim stored As Assignment = AssignmentDB.GetAssignment(assignment.ID)
            If stored Is Nothing Then
                AssignmentDB.AddAssignment(assignment)
            Else
                AssignmentDB.EditAssignment(stored, assignment)
            End If
        Next

    End Sub

    ''' <summary>
    ''' AddAssignment writes the new ID back into the assignment. DeleteAssignment later needs that
    ''' ID to match the row.
    ''' </summary>
    Public Overloads Sub Add(ByVal assignment As Assignment)

        ' add new assignment to db 
        AssignmentDB.AddAssignment(assignment)

        ' add new assignment to list 
        MyBase.Add(assignment)

    End Sub

    Public Overloads Sub Remove(ByVal assignment As Assignment)

        ' remove assignment from db, and from the list once the row is gone
        If (AssignmentDB.DeleteAssignment(assignment)) Then
            MyBase.Remove(assignment)
        End If

    End Sub

    ''' <summary>
    ''' The in-memory object changes only when the database update matched at least one row.
    ''' </summary>
    Public Overloads Sub Edit(ByVal oldAssignment As Assignment, ByVal newAssignment As Assignment)

        ' Edit assignment in db
        If (AssignmentDB.EditAssignment(oldAssignment, newAssignment)) Then
            ' Edit assignment in list
            oldAssignment.Update(newAssignment)
        End If

    End Sub


    ''' <summary>
    ''' Returns the same list after adding, so this operator also inserts the assignment into the
    ''' database.
    ''' </summary>
    Public Shared Operator +(ByVal al As AssignmentList, ByVal a As Assignment) As AssignmentList
        al.Add(a)
            Return al
    End Operator

    Public Shared Operator -(ByVal al As AssignmentList, ByVal a As Assignment) As AssignmentList
        al.Remove(a)
        Return al
    End Operator


End Class
