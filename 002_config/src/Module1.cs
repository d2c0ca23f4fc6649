/*
 * Registers a LISP loader with AutoCAD by appending lines to the acad.lsp file in its support
 * folder. Main reads CurVer from the AutoCAD key in HKEY_CURRENT_USER, then reads CurVer again
 * from the subkey that first value names. Both values together select the HKEY_LOCAL_MACHINE key
 * whose acadlocation gives the install folder. A message box replaces all of this when the first
 * value compares equal to an empty string. The appended block loads carrega.lsp from the process's
 * current directory, but only if that file exists.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;

namespace config
{
	static class Module1
	{
		[STAThread]
		public static void Main()
		{
			string start_folder = Application.StartupPath;
			fs = Interaction.CreateObject("Scripting.FileSystemObject");
			path1 = My.MyProject.Computer.Registry.GetValue(@"HKEY_CURRENT_USER\SOFTWARE\Autodesk\AutoCAD", "CurVer", null);
			Strings.Left(Conversions.ToString(path1), 3);
			object cur_ver = path1;
			if (Operators.ConditionalCompareObjectNotEqual(path1, "", false)) {
				path2 = My.MyProject.Computer.Registry.GetValue(@"HKEY_CURRENT_USER\SOFTWARE\Autodesk\AutoCAD\" + path1, "CurVer", null);
				path3 = My.MyProject.Computer.Registry.GetValue(@"HKEY_LOCAL_MACHINE\SOFTWARE\Autodesk\AutoCAD\" + path1 + @"\" + path2, "acadlocation", null);
			}
			object prog_files = My.MyProject.Computer.Registry.GetValue(@"HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion", "ProgramFilesDir", null);
			object common_files = My.MyProject.Computer.Registry.GetValue(@"HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion", "CommonFilesDir", null);
			if (Operators.ConditionalCompareObjectEqual(path1, "", false))
				Interaction.MsgBox("O Programa NORMEREL requer AutoCAD 2014 ou superior instalado no computador.", MsgBoxStyle.OkOnly, null);
			else {
				if (Operators.ConditionalCompareObjectNotEqual(path1, "", false)) {
					object pos = Strings.InStrRev(Strings.Replace(Conversions.ToString(path3), "/", @"\"), "\\");
					path_prog = Strings.Replace(Strings.Left(Conversions.ToString(path3), Conversions.ToInteger(pos) - 1), @"\", @"\\");
					path_atual = FileSystem.CurDir();
					// Adds a trailing separator when one is missing, so carrega.lsp can be
					// appended straight onto the folder name.
					if (Strings.Right(Conversions.ToString(path_atual), 1) != @"\")
						path_atual += @"\";
					object path_2 = path_atual;
					// Doubles each backslash because AutoLISP strings treat a backslash as an
					// escape; "C:\App\" becomes "C:\\App\\".
					string path_complete = Strings.Replace(Conversions.ToString(path_2), @"\", @"\\");
					object b_abs = path_complete;
					string local = Strings.Left(Conversions.ToString(path1), 3);
					string file_name = "acad.lsp";
					object file_path = path3 + @"\support\" + file_name;
					// Opens in append mode, so each run adds another NORMEREL block to acad.lsp
					// rather than replacing an earlier one.
					System.IO.StreamWriter fs_text = My.MyProject.Computer.FileSystem.OpenTextFileWriter(Conversions.ToString(file_path), true);
					fs_text.WriteLine(" ");
					// The start and end marker comments bracket the appended block inside
					// acad.lsp.
					fs_text.WriteLine(";***NORMEREL");
					fs_text.WriteLine(@"(if (findfile """ + path_complete + @"carrega.lsp""" + ")");
					fs_text.WriteLine(@"(load """ + path_complete + @"carrega.lsp""" + ")");
					fs_text.WriteLine(")");
					fs_text.WriteLine("(princ)");
					fs_text.WriteLine(";***NORMEREL_FIM;");
					fs_text.Close();
				}
			}
		}
		
		static object MySettings;
		static object path3;
		static object path2;
		static object src_file;
		static string dest_file;
		static object ts;
		static object fs;
		static object f;
		public static object path_complete;
		public static object path1;
		public static object path_atual;
		public static object path_prog;
		public static string path_prog_files;
		public static object src_folder;
		public static string dest_folder;
	}
}
