/*
 * Generates a Markdown README in the folder holding the running executable, summarizing the latest
 * build of each project subfolder. Main first points the output path at that folder, deletes any
 * old README, then rebuilds it. CreateReadme walks the project folders, GetLastBuild picks the
 * highest numbered build folder, and CreateBuildEntry reads that build's info and log files to
 * write status, branch, commit and log lines. All paths resolve against the entry assembly's
 * directory, so the tool expects to sit beside the project folders.
 */
using System;
using System.IO;
using System.Reflection;
using System.Text;

namespace ReadmeCreator
{
    class Program
    {
        private const string _projectHeader = "# ";
        private const string _buildHeader = "### ";
        private const string _successmark = ":white_check_mark:";
        private const string _failmark = ":x:";
        private static string _fileName = "README.md";

        static void Main(string[] args)
        {
            // Replaces the bare default name with a path in the executable's directory, so
            // RemoveReadme and CreateReadme both act on that file whatever the working directory
            // is.
            _fileName = Path.GetDirectoryName(Assembly.GetEntryAssembly().Location) + Path.DirectorySeparatorChar + "README.md";
            // Deleting first means a run that throws partway through leaves no stale README
            // behind.
            RemoveReadme();
            CreateReadme();
        }

        public static void RemoveReadme()
        {
            if (File.Exists(_fileName))
            {
                File.Delete(_fileName);
            }
        }

        private static void CreateReadme()
        {
            var stringBuilder = new StringBuilder();
            string directoryName = Path.GetDirectoryName(Assembly.GetEntryAssembly().Location);
            foreach (string projectPath in Directory.GetDirectories(directoryName))
            {
                // Skips the repository metadata folder; every other subfolder gets a project
                // header, even one with no builds.
                if (projectPath.EndsWith(".git")) continue;
                string projectName = Path.GetFileName(projectPath);
                stringBuilder = stringBuilder.AppendLine(_projectHeader + projectName);
                string[] builds = Directory.GetDirectories(projectPath);
                // GetLastBuild returns null when no folder name is a positive integer (say, only
                // "tmp" or "0"), so such projects also get the no-builds line.
                if (builds.Length == 0 || GetLastBuild(builds) == null)
                {
                    stringBuilder = stringBuilder.AppendLine("There is no builds for this project.");
                }
                else
                {
                    var lastBuild = GetLastBuild(builds);
                    stringBuilder.AppendLine(CreateBuildEntry(projectName, lastBuild));
                }
                // Appending "\n" through AppendLine adds a blank line plus the line terminator,
                // which separates the projects in the Markdown.
                stringBuilder.AppendLine("\n");
            }
            Console.WriteLine("Readme.md saved to: " + _fileName);
            // The text is written in one call at the end, so a file appears only if every project
            // was read without an exception.
            File.WriteAllText(_fileName, stringBuilder.ToString());
        }

        private static string CreateBuildEntry(string project, string build)
        {
            // The log is read before the info file; if either file is missing, the exception stops
            // the whole README.
            string statusMark = IsBuildSuccessful(project, build) ? _successmark : _failmark;
            var stringBuilder = new StringBuilder();
            stringBuilder = stringBuilder.AppendLine(_buildHeader + "Build " + build + " " + statusMark + "\n");
            string infoPath = GetBuildPath(project, build) + "info";
            // The info file must hold the commit hash on its first line and the branch on its
            // second; with fewer than two lines, indexing throws IndexOutOfRangeException.
            string[] buildInfo = File.ReadAllLines(infoPath);
            stringBuilder = stringBuilder.AppendLine("Branch: " + buildInfo[1] + "\n");
            string commitLink = "https://github.com/SolvaFen/" + project + "/commit/" + buildInfo[0];
            stringBuilder = stringBuilder.AppendLine("Commit: " + "[" + buildInfo[0] + "](" + commitLink + ")\n");
            // A relative forward-slash path lets the Markdown link resolve from the README's own
            // folder, unlike the absolute path from GetBuildPath.
            string logPath = project + "/" + build + "/log";
            stringBuilder = stringBuilder.AppendLine("Logs: " + "[" + logPath + "](" + logPath + ")\n");
            return stringBuilder.ToString();
        }

        /// <summary>
        /// Picks the build folder whose name parses as the largest positive integer; non-numeric
        /// names are skipped, and on equal numbers the first one found is kept. For builds "3",
        /// "12" and "tmp" it returns "12", compared as numbers rather than text. Returns null when
        /// no name is a positive number.
        /// </summary>
        private static string GetLastBuild(string[] builds)
        {
            int max = 0;
            int index = -1;
            for (int i = 0; i < builds.Length; i++)
            {
                int number;
                if (Int32.TryParse(Path.GetFileName(builds[i]), out number))
                {
                    if (number > max)
                    {
                        max = number;
                        index = i;
                    }
                }
            }
            return index == -1 ? null : Path.GetFileName(builds[index]);
        }

        private static string GetBuildPath(string project, string build)
        {
            string directoryName = Path.GetDirectoryName(Assembly.GetEntryAssembly().Location);
            char ds = Path.DirectorySeparatorChar;
            // The trailing separator lets callers append a file name directly, such as "log" or
            // "info".
            return directoryName + ds + project + ds + build + ds;
        }

        private static bool IsBuildSuccessful(string project, string build)
        {
            string logPath = GetBuildPath(project, build) + "log";
            string log = File.ReadAllText(logPath);
            // Success is a case-sensitive substring match anywhere in the log; a log without that
            // exact text counts as a failure.
            return log.IndexOf("BUILD SUCCESSFUL") > -1;
        }
    }
}
