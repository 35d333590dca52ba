/*
 * Walks one or more directory trees and writes the full path of every file ending in .swf, .flv or
 * .f4v, one per line, to CLZA2.PXD in the application's directory. Any earlier list file is
 * deleted first. The first non-empty command-line argument is either a single root directory or a
 * string of three-character roots, each followed by "|". Subdirectories are gathered level by
 * level, with two ListBoxes taking turns as work queues. Every gathered folder's files are then
 * filtered by their last four characters. Errors reading single directories are skipped, and any
 * other failure is shown in a message box.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.IO;
using System.Windows.Forms;

namespace ConsoleApplication1
{
    static class Module1
    {
        /// <summary>
        /// Holds the first non-empty command-line argument and stays empty when there is none.
        /// </summary>
        private static string argument = "";
        [STAThread]
        public static void Main()
        {
            try
            {
                // Any exception, such as the file not existing, is ignored. Deleting first means
                // no earlier list is left behind when no argument is given or the scan fails
                // early.
                FileSystem.Kill(My.MyProject.Application.Info.DirectoryPath + @"\CLZA2.PXD");
            }
            catch (Exception)
            {
            }
            bool hasArgument = false;
            // Only the first non-empty argument is used, and later ones are ignored.
            foreach (string arg in My.MyProject.Application.CommandLineArgs)
            {
                if (arg != "")
                {
                    argument = arg;
                    hasArgument = true;
                    break;
                }
            }
            if (hasArgument)
            {
                try
                {
                    if (!argument.Contains("|"))
                    {
                        // current and next hold the directories of the level being expanded.
                        // allDirs gathers the root and every directory found below it, in
                        // breadth-first order.
                        ListBox current = new ListBox();
                        ListBox next = new ListBox();
                        ListBox allDirs = new ListBox();
                        allDirs.Items.Add(argument);
                        // This call is outside any inner try. A missing or unreadable root goes to
                        // the outer catch after the old list was deleted and before a new one is
                        // created, so no list file exists afterwards.
                        foreach (string dir in Directory.GetDirectories(argument))
                        {
                            current.Items.Add(dir);
                            allDirs.Items.Add(dir);
                        }
                        // Each pass expands two levels, from current into next and then from next
                        // back into current. The loop ends as soon as a level has no children.
                        // Example: root with child A holding only A\B gives current {A}, then next
                        // {A\B}, then an empty current, which breaks. A directory that cannot be
                        // read throws, the exception is swallowed, and its subtree is skipped.
                        while (true)
                        {
                            foreach (string parent in current.Items)
                            {
                                try
                                {
                                    foreach (string child in Directory.GetDirectories(parent))
                                    {
                                        next.Items.Add(child);
                                        allDirs.Items.Add(child);
                                    }
                                }
                                catch (Exception)
                                {
                                }
                            }
                            if (next.Items.Count == 0)
                            {
                                break;
                            }
                            // Clearing before refilling keeps directories that were already
                            // expanded from being scanned again and added to allDirs twice.
                            current.Items.Clear();
                            foreach (string parent in next.Items)
                            {
                                try
                                {
                                    foreach (string child in Directory.GetDirectories(parent))
                                    {
                                        current.Items.Add(child);
                                        allDirs.Items.Add(child);
                                    }
                                }
                                catch (Exception)
                                {
                                }
                            }
                            if (current.Items.Count == 0)
                            {
                                break;
                            }
                            next.Items.Clear();
                        }
                        // The writer is created only after the whole tree is gathered, so a
                        // failure at the root leaves no file.
                        StreamWriter writer = new StreamWriter(My.MyProject.Application.Info.DirectoryPath + @"\CLZA2.PXD");
                        foreach (string folder in allDirs.Items)
                        {
                            try
                            {
                                // A folder whose files cannot be listed is skipped and the scan
                                // goes on with the next folder.
                                foreach (string file in Directory.GetFiles(folder))
                                {
                                    // The last four characters are compared in lower case, so
                                    // "MOVIE.FLV" matches. The check applies to the full path.
                                    string extension = file.Substring(file.Length - 4).ToLower();
                                    if (extension == ".swf" || extension == ".flv" || extension == ".f4v")
                                    {
                                        writer.WriteLine(file);
                                    }
                                }
                            }
                            catch (Exception)
                            {
                            }
                        }
                        writer.Close();
                    }
                    else
                    {
                        // A single list file collects the matches from every root in turn.
                        // Disposed when this block is left, also by an exception, so the matches
                        // of the roots listed before a failure are kept.
                        using StreamWriter writer = new StreamWriter(My.MyProject.Application.Info.DirectoryPath + @"\CLZA2.PXD");
                        // The RichTextBox serves as an editable buffer for cutting the argument
                        // into roots.
                        RichTextBox rootText = new RichTextBox();
                        rootText.Text = argument;
                        ListBox roots = new ListBox();
                        while (rootText.Text.Contains("|"))
                        {
                            // Each pass copies the first three characters as a root, then replaces
                            // those three plus the following separator with nothing. Example:
                            // "C:\|D:\|" yields "C:\", leaving "D:\|", then yields "D:\", leaving
                            // "", which ends the loop. A last segment with no following "|" never
                            // becomes a root.
                            rootText.SelectionStart = 0;
                            rootText.SelectionLength = 3;
                            roots.Items.Add(rootText.SelectedText);
                            rootText.SelectionLength = 4;
                            rootText.SelectedText = "";
                        }
                        // Roots are scanned in the order given, and all their matches go to the
                        // same file.
                        foreach (string root in roots.Items)
                        {
                            ListBox current = new ListBox();
                            ListBox next = new ListBox();
                            ListBox allDirs = new ListBox();
                            allDirs.Items.Add(root);
                            // A root that cannot be listed ends the scan of it and of every root
                            // after it, through the outer catch.
                            foreach (string dir in Directory.GetDirectories(root))
                            {
                                current.Items.Add(dir);
                                allDirs.Items.Add(dir);
                            }
                            while (true)
                            {
                                // The same two-queue walk as the single-root branch, with fresh
                                // ListBoxes for each root, so directories from one root do not
                                // carry over into the next.
                                foreach (string parent in current.Items)
                                {
                                    try
                                    {
                                        foreach (string child in Directory.GetDirectories(parent))
                                        {
                                            next.Items.Add(child);
                                            allDirs.Items.Add(child);
                                        }
                                    }
                                    catch (Exception)
                                    {
                                    }
                                }
                                if (next.Items.Count == 0)
                                {
                                    break;
                                }
                                current.Items.Clear();
                                foreach (string parent in next.Items)
                                {
                                    try
                                    {
                                        foreach (string child in Directory.GetDirectories(parent))
                                        {
                                            current.Items.Add(child);
                                            allDirs.Items.Add(child);
                                        }
                                    }
                                    catch (Exception)
                                    {
                                    }
                                }
                                if (current.Items.Count == 0)
                                {
                                    break;
                                }
                                next.Items.Clear();
                            }
                            foreach (string folder in allDirs.Items)
                            {
                                try
                                {
                                    // An exception here skips only this folder's files, and the
                                    // writer stays open for the remaining folders and roots.
                                    foreach (string file in Directory.GetFiles(folder))
                                    {
                                        string extension = file.Substring(file.Length - 4).ToLower();
                                        if (extension == ".swf" || extension == ".flv" || extension == ".f4v")
                                        {
                                            writer.WriteLine(file);
                                        }
                                    }
                                }
                                catch (Exception)
                                {
                                }
                            }
                        }
                        writer.Close();
                    }
                }
                catch (Exception ex)
                {
                    // Any failure not caught further in is shown to the user. Matches written
                    // before the failure are kept in the list.
                    Interaction.MsgBox(ex.Message);
                }
            }
            // Reached in every case, with or without an argument and after any message box, and
            // ends the application.
            ProjectData.EndApp();
        }
    }
}
