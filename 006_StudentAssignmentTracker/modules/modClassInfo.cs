/*
 * Holds the program's shared in-memory data: growable arrays of class and assignment records, plus
 * the indices of the currently selected class and assignment, which other modules read and
 * replace.
 */
using System;

namespace Student_Assignment_Tracker
{
	internal sealed class modClassInfo
	{
		public static ClassInfo[] gClassInfo;
		public static AssignmentInfo[] gAssignmentInfo;
		public static int intSelectedClass;
		public static int intSelectedAssignment;
		public struct ClassInfo
		{
			public string strSectionNumber;
			public string strClassName;
			public string strInstructor;
		}
		public struct AssignmentInfo
		{
			public string strAssignmentTitle;
			public string strClass;
			public DateTime datDueDate;
			public string strType;
			public string strNotes;
			public double dblPointsPossible;
			public double dblPointsRecieved;
			public string strStatus;
		}
	}
}
