/*
 * Keeps the class and assignment arrays in modClassInfo as the single data store and works on them
 * from the forms. It fills combo boxes and list boxes from those arrays, saves and loads them as
 * "~"-separated text files under "Save Files", deletes records, and turns a list selection back
 * into an array index in intSelectedClass or intSelectedAssignment. Assignments point to their
 * class only by section number text in strClass, and are found again by their displayed text
 * "(short date) title", so every method that builds or matches that text must format it the same
 * way. Most methods catch exceptions and show the message in a box instead of throwing.
 */
using Microsoft.VisualBasic;
using System;
using System.IO;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
namespace Student_Assignment_Tracker
{
	internal sealed class modManagement
	{
		/// <summary>
		/// Rebuilds the combo box from the section numbers in gClassInfo, in array order; a null
		/// array leaves the box empty instead of failing.
		/// </summary>
		public static void reloadCBO(ref ComboBox cbobox)
		{
			try
			{
				cbobox.Items.Clear();
				if (modClassInfo.gClassInfo != null)
				{
					for (int i = 0; i < modClassInfo.gClassInfo.Length; i++)
					{
						cbobox.Items.Add(modClassInfo.gClassInfo[i].strSectionNumber);
					}
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message);
				ProjectData.ClearProjectError();
			}
		}
		/// <summary>
		/// Works like reloadCBO but puts "*" first; the other methods treat a selected "*" as no
		/// filter or no class, so this entry has to stay at the top with exactly that text.
		/// </summary>
		public static void reloadClassListbox(ref ListBox lstbox)
		{
			try
			{
				lstbox.Items.Clear();
				lstbox.Items.Add("*");
				if (modClassInfo.gClassInfo != null)
				{
					for (int i = 0; i < modClassInfo.gClassInfo.Length; i++)
					{
						lstbox.Items.Add(modClassInfo.gClassInfo[i].strSectionNumber);
					}
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message);
				ProjectData.ClearProjectError();
			}
		}
		/// <summary>
		/// Rebuilds the assignment list from gAssignmentInfo, showing each record as "(short date)
		/// title". A null or "*" selection in either filter list turns that filter off, and the
		/// four branches cover class and type, type only, class only, and no filter. Example: with
		/// class "101" and type "*" selected, only records whose strClass is "101" appear, in array
		/// order.
		/// </summary>
		public static void reloadAssignmentListbox(ref ListBox lstbox, ListBox selectedClass, ListBox selectedType)
		{
			try
			{
				checked
				{
					lstbox.Items.Clear();
					if (modClassInfo.gAssignmentInfo != null)
					{
						bool filterByClass;
						// The == on object compares references, so this matches a "*" item added
						// from a string literal, as reloadClassListbox adds it, because identical
						// literals are interned.
						if (selectedClass.SelectedItem == null | selectedClass.SelectedItem == (object)"*")
						{
							filterByClass = false;
						}
						else
						{
							filterByClass = true;
						}
						bool filterByType;
						if (selectedType.SelectedItem == null | selectedType.SelectedItem == (object)"*")
						{
							filterByType = false;
						}
						else
						{
							filterByType = true;
						}
						if (filterByClass && filterByType)
						{
							for (int i = 0; i < modClassInfo.gAssignmentInfo.Length; i++)
							{
								// Operators.CompareString with false is a case-sensitive binary
								// compare, so a stored "cs101" does not match a selected "CS101".
								if (Operators.CompareString(modClassInfo.gAssignmentInfo[i].strClass, selectedClass.SelectedItem.ToString(), false) == 0 & Operators.CompareString(modClassInfo.gAssignmentInfo[i].strType, selectedType.SelectedItem.ToString(), false) == 0)
								{
									lstbox.Items.Add("(" + modClassInfo.gAssignmentInfo[i].datDueDate.ToShortDateString() + ") " + modClassInfo.gAssignmentInfo[i].strAssignmentTitle);
								}
							}
						}
						else if (filterByType)
						{
							for (int i = 0; i < modClassInfo.gAssignmentInfo.Length; i++)
							{
								if (Operators.CompareString(modClassInfo.gAssignmentInfo[i].strType, selectedType.SelectedItem.ToString(), false) == 0)
								{
									lstbox.Items.Add("(" + modClassInfo.gAssignmentInfo[i].datDueDate.ToShortDateString() + ") " + modClassInfo.gAssignmentInfo[i].strAssignmentTitle);
								}
							}
						}
						else if (filterByClass)
						{
							for (int i = 0; i < modClassInfo.gAssignmentInfo.Length; i++)
							{
								if (Operators.CompareString(modClassInfo.gAssignmentInfo[i].strClass, selectedClass.SelectedItem.ToString(), false) == 0)
								{
									lstbox.Items.Add("(" + modClassInfo.gAssignmentInfo[i].datDueDate.ToShortDateString() + ") " + modClassInfo.gAssignmentInfo[i].strAssignmentTitle);
								}
							}
						}
						else
						{
							for (int i = 0; i < modClassInfo.gAssignmentInfo.Length; i++)
							{
								lstbox.Items.Add("(" + modClassInfo.gAssignmentInfo[i].datDueDate.ToShortDateString() + ") " + modClassInfo.gAssignmentInfo[i].strAssignmentTitle);
							}
						}
					}
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message);
				ProjectData.ClearProjectError();
			}
		}
		/// <summary>
		/// A "%", "~" or line break in a field is written as %25, %7E, %0D or %0A, so the field
		/// neither splits its line nor shifts the fields after it; UnescapeField reads it back.
		/// </summary>
		private static string EscapeField(string field)
		{
			return (field ?? "").Replace("%", "%25").Replace("~", "%7E").Replace("\r", "%0D").Replace("\n", "%0A");
		}
		private static string UnescapeField(string field)
		{
			// Decodes %25 last so that escaped text round-trips. Example: "a%7E" is saved as
			// "a%257E", which contains no "%7E" to match, and only the final step turns it back
			// into "a%7E".
			return field.Replace("%0A", "\n").Replace("%0D", "\r").Replace("%7E", "~").Replace("%25", "%");
		}
		/// <summary>
		/// Overwrites "Save Files/&lt;name&gt;" relative to the working directory, creating the
		/// folder if needed, with one line per class: section number, name and instructor joined by
		/// "~". A null gClassInfo writes an empty file and still returns true, and an I/O error
		/// shows a message and returns false.
		/// </summary>
		public static bool SaveToFileClass(string strFileName)
		{
			bool result;
			try
			{
				if (!Directory.Exists("Save Files"))
				{
					Directory.CreateDirectory("Save Files");
				}
				StreamWriter streamWriter = new StreamWriter("Save Files/" + strFileName);
				if (modClassInfo.gClassInfo != null)
				{
					checked
					{
						for (int i = 0; i < modClassInfo.gClassInfo.Length; i++)
						{
							streamWriter.Write(EscapeField(modClassInfo.gClassInfo[i].strSectionNumber));
							streamWriter.Write("~");
							streamWriter.Write(EscapeField(modClassInfo.gClassInfo[i].strClassName));
							streamWriter.Write("~");
							streamWriter.Write(EscapeField(modClassInfo.gClassInfo[i].strInstructor));
							streamWriter.WriteLine();
						}
					}
				}
				streamWriter.Close();
				result = true;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show("Error Saving\r\n" + ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Hand);
				result = false;
				ProjectData.ClearProjectError();
			}
			return result;
		}
		/// <summary>
		/// Replaces gClassInfo with the contents of a file written by SaveToFileClass and returns
		/// true. A missing folder or file shows a message, returns false and leaves gClassInfo
		/// untouched. Because the array is cleared before reading, an empty file leaves it null.
		/// </summary>
		public static bool ReadFromFileClass(string strFileName)
		{
			bool result;
			StreamReader streamReader = null;
			try
			{
				if (!Directory.Exists("Save Files"))
				{
					MessageBox.Show("Directory 'Save Files' is not detected. Make sure this folder is located in the same location as Sat.exe", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					result = false;
				}
				else if (!File.Exists("Save Files/" + strFileName))
				{
					MessageBox.Show(strFileName + " was not detected in 'Save Files' folder.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					result = false;
				}
				else
				{
					streamReader = new StreamReader("Save Files/" + strFileName);
					modClassInfo.gClassInfo = null;
					while (!streamReader.EndOfStream)
					{
						string line = streamReader.ReadLine();
						checked
						{
							if (modClassInfo.gClassInfo == null)
							{
								modClassInfo.gClassInfo = new modClassInfo.ClassInfo[1];
							}
							else
							{
								// Grows the array by one per line: CopyArray copies the old
								// elements into the longer array, and the new last slot is filled
								// below. Reading 3 lines allocates lengths 1, 2 and 3.
								modClassInfo.gClassInfo = (modClassInfo.ClassInfo[])Utils.CopyArray(modClassInfo.gClassInfo, new modClassInfo.ClassInfo[modClassInfo.gClassInfo.Length + 1]);
							}
							// A line needs at least three "~" fields. A shorter line throws
							// IndexOutOfRange, which the catch reports, and the partly loaded
							// array stays in gClassInfo.
							string[] fields = line.Split('~');
							modClassInfo.gClassInfo[modClassInfo.gClassInfo.Length - 1].strSectionNumber = UnescapeField(fields[0]);
							modClassInfo.gClassInfo[modClassInfo.gClassInfo.Length - 1].strClassName = UnescapeField(fields[1]);
							modClassInfo.gClassInfo[modClassInfo.gClassInfo.Length - 1].strInstructor = UnescapeField(fields[2]);
						}
					}
					streamReader.Close();
					result = true;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show("Error Loading\r\n" + ex.Message, "Loading Failed", MessageBoxButtons.OK, MessageBoxIcon.Hand);
				result = false;
				ProjectData.ClearProjectError();
			}
			finally
			{
				// Closes the reader when an exception skipped the Close in the try; closing an
				// already closed reader again does nothing.
				if (streamReader != null)
				{
					streamReader.Close();
				}
			}
			return result;
		}
		/// <summary>
		/// Uses the same layout as SaveToFileClass with eight "~" fields per line: title, class,
		/// due date, type, points possible, points received, status, notes. The date and both
		/// numbers are written unescaped with their default text formatting, and
		/// ReadFromFileAssignments parses them back from that form.
		/// </summary>
		public static bool SaveToFileAssignments(string strFileName)
		{
			bool result;
			try
			{
				if (!Directory.Exists("Save Files"))
				{
					Directory.CreateDirectory("Save Files");
				}
				StreamWriter streamWriter = new StreamWriter("Save Files/" + strFileName);
				if (modClassInfo.gAssignmentInfo != null)
				{
					checked
					{
						for (int i = 0; i < modClassInfo.gAssignmentInfo.Length; i++)
						{
							streamWriter.Write(EscapeField(modClassInfo.gAssignmentInfo[i].strAssignmentTitle));
							streamWriter.Write("~");
							streamWriter.Write(EscapeField(modClassInfo.gAssignmentInfo[i].strClass));
							streamWriter.Write("~");
							streamWriter.Write(modClassInfo.gAssignmentInfo[i].datDueDate.ToString());
							streamWriter.Write("~");
							streamWriter.Write(EscapeField(modClassInfo.gAssignmentInfo[i].strType));
							streamWriter.Write("~");
							streamWriter.Write(modClassInfo.gAssignmentInfo[i].dblPointsPossible);
							streamWriter.Write("~");
							streamWriter.Write(modClassInfo.gAssignmentInfo[i].dblPointsRecieved);
							streamWriter.Write("~");
							streamWriter.Write(EscapeField(modClassInfo.gAssignmentInfo[i].strStatus));
							streamWriter.Write("~");
							streamWriter.Write(EscapeField(modClassInfo.gAssignmentInfo[i].strNotes));
							streamWriter.WriteLine();
						}
					}
				}
				streamWriter.Close();
				result = true;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show("Error Saving\r\n" + ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Hand);
				result = false;
				ProjectData.ClearProjectError();
			}
			return result;
		}
		/// <summary>
		/// Loads gAssignmentInfo the same way ReadFromFileClass loads classes, with the same
		/// results for a missing folder, a missing file or an empty file.
		/// </summary>
		public static bool ReadFromFileAssignments(string strFileName)
		{
			bool result;
			StreamReader streamReader = null;
			try
			{
				if (!Directory.Exists("Save Files"))
				{
					MessageBox.Show("Directory 'Save Files' is not detected. Make sure this folder is located in the same location as Sat.exe", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					result = false;
				}
				else if (!File.Exists("Save Files/" + strFileName))
				{
					MessageBox.Show(strFileName + " was not detected in 'Save Files' folder.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					result = false;
				}
				else
				{
					streamReader = new StreamReader("Save Files/" + strFileName);
					modClassInfo.gAssignmentInfo = null;
					while (!streamReader.EndOfStream)
					{
						string line = streamReader.ReadLine();
						checked
						{
							if (modClassInfo.gAssignmentInfo == null)
							{
								modClassInfo.gAssignmentInfo = new modClassInfo.AssignmentInfo[1];
							}
							else
							{
								modClassInfo.gAssignmentInfo = (modClassInfo.AssignmentInfo[])Utils.CopyArray(modClassInfo.gAssignmentInfo, new modClassInfo.AssignmentInfo[modClassInfo.gAssignmentInfo.Length + 1]);
							}
							// A line needs at least eight fields, and fields 2, 4 and 5 must parse
							// as a date and two numbers. Otherwise the index or the Conversions
							// call throws, the catch reports it, and the records read so far stay
							// in gAssignmentInfo, with the last one only partly filled.
							string[] fields = line.Split('~');
							modClassInfo.gAssignmentInfo[modClassInfo.gAssignmentInfo.Length - 1].strAssignmentTitle = UnescapeField(fields[0]);
							modClassInfo.gAssignmentInfo[modClassInfo.gAssignmentInfo.Length - 1].strClass = UnescapeField(fields[1]);
							modClassInfo.gAssignmentInfo[modClassInfo.gAssignmentInfo.Length - 1].datDueDate = Conversions.ToDate(fields[2]);
							modClassInfo.gAssignmentInfo[modClassInfo.gAssignmentInfo.Length - 1].strType = UnescapeField(fields[3]);
							modClassInfo.gAssignmentInfo[modClassInfo.gAssignmentInfo.Length - 1].dblPointsPossible = Conversions.ToDouble(fields[4]);
							modClassInfo.gAssignmentInfo[modClassInfo.gAssignmentInfo.Length - 1].dblPointsRecieved = Conversions.ToDouble(fields[5]);
							modClassInfo.gAssignmentInfo[modClassInfo.gAssignmentInfo.Length - 1].strStatus = UnescapeField(fields[6]);
							modClassInfo.gAssignmentInfo[modClassInfo.gAssignmentInfo.Length - 1].strNotes = UnescapeField(fields[7]);
						}
					}
					streamReader.Close();
					result = true;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show("Error Loading\r\n" + ex.Message, "Loading Failed", MessageBoxButtons.OK, MessageBoxIcon.Hand);
				result = false;
				ProjectData.ClearProjectError();
			}
			finally
			{
				if (streamReader != null)
				{
					streamReader.Close();
				}
			}
			return result;
		}
		/// <summary>
		/// Empties only TextBoxes that are direct children of the panel; a text box inside a nested
		/// container on the panel keeps its text.
		/// </summary>
		public static void clearUserInputTextbox(Panel location)
		{
			try
			{
				foreach (Control control in location.Controls)
				{
					if (control is TextBox)
					{
						control.Text = string.Empty;
					}
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message);
				ProjectData.ClearProjectError();
			}
		}
		/// <summary>
		/// Removes one class by shifting the later entries left and shortening the array by one.
		/// Assignments that refer to the class are not changed. A null gClassInfo throws, and the
		/// catch shows the message.
		/// </summary>
		public static void deleteClass(ref string sectionNumber)
		{
			try
			{
				checked
				{
					int index = 0;
					for (int i = 0; i < modClassInfo.gClassInfo.Length; i++)
					{
						// If no section number matches, index stays 0 and the first class is
						// shifted out. If several match, the last one is the one removed.
						if (Operators.CompareString(sectionNumber, modClassInfo.gClassInfo[i].strSectionNumber, false) == 0)
						{
							index = i;
						}
					}
					// Example: removing index 1 from [A,B,C,D] shifts it to [A,C,D,D]; the copy
					// below then drops the duplicated last slot, leaving [A,C,D].
					for (int i = index + 1; i < modClassInfo.gClassInfo.Length; i++)
					{
						modClassInfo.gClassInfo[i - 1] = modClassInfo.gClassInfo[i];
					}
					// 4 classes become 3. With one class left, the new length is 0, so the array
					// is empty but not null.
					modClassInfo.gClassInfo = (modClassInfo.ClassInfo[])Utils.CopyArray(modClassInfo.gClassInfo, new modClassInfo.ClassInfo[modClassInfo.gClassInfo.Length - 1]);
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message);
				ProjectData.ClearProjectError();
			}
		}
		/// <summary>
		/// Removes one assignment the same way deleteClass removes a class. An empty array makes
		/// the new length -1, which throws, and the catch reports it.
		/// </summary>
		public static void deleteAssignment(ref string assignment)
		{
			try
			{
				checked
				{
					int index = 0;
					for (int i = 0; i < modClassInfo.gAssignmentInfo.Length; i++)
					{
						// An assignment is identified by its displayed text, "(" + short date + ")
						// " + title. If two records render the same, the last match wins. If none
						// match, index stays 0 and the first record is removed.
						if (Operators.CompareString(assignment, "(" + modClassInfo.gAssignmentInfo[i].datDueDate.ToShortDateString() + ") " + modClassInfo.gAssignmentInfo[i].strAssignmentTitle, false) == 0)
						{
							index = i;
						}
					}
					for (int i = index + 1; i < modClassInfo.gAssignmentInfo.Length; i++)
					{
						modClassInfo.gAssignmentInfo[i - 1] = modClassInfo.gAssignmentInfo[i];
					}
					modClassInfo.gAssignmentInfo = (modClassInfo.AssignmentInfo[])Utils.CopyArray(modClassInfo.gAssignmentInfo, new modClassInfo.AssignmentInfo[modClassInfo.gAssignmentInfo.Length - 1]);
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message);
				ProjectData.ClearProjectError();
			}
		}
		/// <summary>
		/// Sets intSelectedClass to the index the loop matches for the selected item, or leaves it
		/// at -1 when nothing or "*" is selected. A null gClassInfo throws inside the loop, and the
		/// catch leaves the value at -1.
		/// </summary>
		public static void ClassDetails(ref ListBox lstbox)
		{
			try
			{
				// The index is reset first so that a lookup finding nothing does not leave the
				// previous index in place.
				modClassInfo.intSelectedClass = -1;
				if (lstbox.SelectedItem != null && Operators.CompareString(lstbox.SelectedItem.ToString(), "*", false) != 0)
				{
					checked
					{
						for (int i = 0; i < modClassInfo.gClassInfo.Length; i++)
						{
							if (object.ReferenceEquals(modClassInfo.gClassInfo[i].strSectionNumber, lstbox.SelectedItem.ToString()))
							{
								modClassInfo.intSelectedClass = i;
							}
						}
					}
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message);
				ProjectData.ClearProjectError();
			}
		}
		/// <summary>
		/// Sets intSelectedAssignment by matching the selected item against each record's "(short
		/// date) title", the same text reloadAssignmentListbox shows. The last match wins, and -1
		/// means no match or no selection.
		/// </summary>
		public static void AssignmentDetails(ref ListBox lstbox)
		{
			try
			{
				modClassInfo.intSelectedAssignment = -1;
				if (lstbox.SelectedItem != null)
				{
					checked
					{
						for (int i = 0; i < modClassInfo.gAssignmentInfo.Length; i++)
						{
							if (Operators.CompareString(lstbox.SelectedItem.ToString(), "(" + modClassInfo.gAssignmentInfo[i].datDueDate.ToShortDateString() + ") " + modClassInfo.gAssignmentInfo[i].strAssignmentTitle, false) == 0)
							{
								modClassInfo.intSelectedAssignment = i;
							}
						}
					}
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message);
				ProjectData.ClearProjectError();
			}
		}
		/// <summary>
		/// Rewrites strClass on each assignment that held the old section number, so assignments
		/// stay linked when a class's number changes. There is no try block, so a null
		/// gAssignmentInfo throws to the caller.
		/// </summary>
		public static void ClassEditAssignmentInfo(ref string sectionNumber, ref string newnumber)
		{
			checked
			{
				for (int i = 0; i < modClassInfo.gAssignmentInfo.Length; i++)
				{
					if (Operators.CompareString(sectionNumber, modClassInfo.gAssignmentInfo[i].strClass, false) == 0)
					{
						modClassInfo.gAssignmentInfo[i].strClass = newnumber;
					}
				}
			}
		}
	}
}
