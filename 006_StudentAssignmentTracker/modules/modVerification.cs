/*
 * Validates user input for the forms: each check returns true when the input is rejected and false
 * when it is accepted, and most show an error box before returning true. An exception inside a
 * check also counts as rejection.
 */
using Microsoft.VisualBasic;
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
namespace Student_Assignment_Tracker
{
	internal sealed class modVerification
	{
		public static bool ValidateUserInputTextEmpty(TextBox txtbox)
		{
			bool result;
			try
			{
				if (Operators.CompareString(txtbox.Text, string.Empty, false) == 0)
				{
					MessageBox.Show("All text boxes with a * are required entries and cannot be empty.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					result = true;
				}
				else
				{
					result = false;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message);
				result = true;
				ProjectData.ClearProjectError();
			}
			return result;
		}
		/// <summary>
		/// Rejects a section number equal, case-sensitively, to an existing one; when no classes
		/// are loaded, any value passes.
		/// </summary>
		public static bool ValidateUniqueSectionNumber(string input)
		{
			bool result;
			try
			{
				if (modClassInfo.gClassInfo != null)
				{
					for (int i = 0; i < modClassInfo.gClassInfo.Length; i++)
					{
						if (Operators.CompareString(input, modClassInfo.gClassInfo[i].strSectionNumber, false) == 0)
						{
							MessageBox.Show("A Class with the section number " + input.ToString() + " already exist, please input another section number.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand);
							return true;
						}
					}
					result = false;
				}
				else
				{
					result = false;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message);
				result = true;
				ProjectData.ClearProjectError();
			}
			return result;
		}
		/// <summary>
		/// A duplicate needs both the same title and the same class, so the same title under two
		/// different classes is accepted.
		/// </summary>
		public static bool ValidateUniqueAssignmentTitle(string title, string assignmentClass)
		{
			bool result;
			try
			{
				if (modClassInfo.gAssignmentInfo != null)
				{
					for (int i = 0; i < modClassInfo.gAssignmentInfo.Length; i++)
					{
						if (Operators.CompareString(title, modClassInfo.gAssignmentInfo[i].strAssignmentTitle, false) == 0 & Operators.CompareString(assignmentClass, modClassInfo.gAssignmentInfo[i].strClass, false) == 0)
						{
							MessageBox.Show("An assignment with the title " + title.ToString() + " already exist for the class " + assignmentClass + ", please input another name.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand);
							return true;
						}
					}
					result = false;
				}
				else
				{
					result = false;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message);
				result = true;
				ProjectData.ClearProjectError();
			}
			return result;
		}
		/// <summary>
		/// Non-numeric text returns true without any message here. Zero and positive values pass:
		/// "0" is accepted, while "-2" shows the below-zero message and returns true.
		/// </summary>
		public static bool ValidateNumber(ref TextBox number)
		{
			bool result;
			if (Information.IsNumeric(number.Text))
			{
				if (Conversions.ToDouble(number.Text) >= 0.0)
				{
					result = false;
				}
				else
				{
					MessageBox.Show("Numbers entered cannot be less than 0.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					result = true;
				}
			}
			else
			{
				result = true;
			}
			return result;
		}
	}
}
