/*
 * Each test gets its own temporary folder holding a copy of the tool, fills it with fake build
 * folders through AddBuild, and then calls Run, which starts the copy there and returns the
 * README.md it produced. A test fails if the process exits with a nonzero code or if the written
 * text does not match. Dispose removes the folder afterwards.
 */
using System;
using System.Diagnostics;
using System.IO;
using Xunit;

namespace ReadmeCreator.Tests
{
    /// <summary>
    /// Runs the built ReadmeCreator as its user does: copied into a folder of project build
    /// folders and started there; then reads the README.md that it wrote beside itself.
    /// </summary>
    public class ProgramTests : IDisposable
    {
        /// <summary>
        /// xUnit creates a new instance for each test, so this random folder name keeps tests from
        /// seeing each other's files.
        /// </summary>
        private readonly string _root = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString());

        public ProgramTests()
        {
            Directory.CreateDirectory(_root);
            foreach (string file in new[] { "ReadmeCreator.dll", "ReadmeCreator.runtimeconfig.json" })
            {
                // File.Copy throws if either file is missing from the test output folder, which
                // fails every test before it starts.
                File.Copy(Path.Combine(AppContext.BaseDirectory, file), Path.Combine(_root, file));
            }
        }

        public void Dispose()
        {
            Directory.Delete(_root, true);
        }

        private void AddBuild(string project, string build, string commit, string branch, string log)
        {
            string path = Path.Combine(_root, project, build);
            Directory.CreateDirectory(path);
            // The commit goes on the first line and the branch on the second, each ended by "\n"
            // on every platform.
            File.WriteAllText(Path.Combine(path, "info"), commit + "\n" + branch + "\n");
            File.WriteAllText(Path.Combine(path, "log"), log);
        }

        private string Run()
        {
            var start = new ProcessStartInfo("dotnet", "ReadmeCreator.dll") { WorkingDirectory = _root, RedirectStandardOutput = true };
            using (var process = Process.Start(start))
            {
                // Output is drained before WaitForExit so that a full pipe cannot block the child
                // while the test waits on it.
                process.StandardOutput.ReadToEnd();
                process.WaitForExit();
                Assert.Equal(0, process.ExitCode);
            }
            return File.ReadAllText(Path.Combine(_root, "README.md"));
        }

        [Fact]
        public void WritesTheLatestBuildOfEachProjectAndReplacesTheOldReadme()
        {
            AddBuild("alpha", "1", "aaa111", "old", "BUILD FAILED");
            AddBuild("alpha", "2", "bbb222", "main", "...\nBUILD SUCCESSFUL in 3s\n");
            // The expected text has no section for .git, so this folder must not be listed as a
            // project.
            Directory.CreateDirectory(Path.Combine(_root, ".git", "objects"));
            // The whole-text assertion proves that this content is replaced, not appended to.
            File.WriteAllText(Path.Combine(_root, "README.md"), "stale summary");

            // Each expected line ends in a literal "\n" followed by the platform newline.
            string nl = Environment.NewLine;
            Assert.Equal("# alpha" + nl
                + "### Build 2 :white_check_mark:\n" + nl
                + "Branch: main\n" + nl
                + "Commit: [bbb222](https://github.com/SolvaFen/alpha/commit/bbb222)\n" + nl
                + "Logs: [alpha/2/log](alpha/2/log)\n" + nl + nl
                + "\n" + nl, Run());
        }

        [Fact]
        public void PicksTheBuildByNumberMarksAFailureAndNamesProjectsWithoutNumberedBuilds()
        {
            AddBuild("beta", "9", "ccc333", "main", "BUILD SUCCESSFUL");
            // Build 10 must win over 9, so build numbers compare as numbers, not as text. Despite
            // the lowercase success phrase, this log is expected to give :x:.
            AddBuild("beta", "10", "ddd444", "dev", "BUILD FAILED\nbuild successful");
            Directory.CreateDirectory(Path.Combine(_root, "beta", "tmp"));
            Directory.CreateDirectory(Path.Combine(_root, "gamma"));
            Directory.CreateDirectory(Path.Combine(_root, "delta", "tmp"));
            // The test expects delta, even with its folder "0", to read as having no builds, just
            // like gamma.
            Directory.CreateDirectory(Path.Combine(_root, "delta", "0"));

            string readme = Run();

            Assert.Contains("### Build 10 :x:", readme);
            Assert.DoesNotContain("Build 9", readme);
            Assert.Contains("# gamma" + Environment.NewLine + "There is no builds for this project.", readme);
            Assert.Contains("# delta" + Environment.NewLine + "There is no builds for this project.", readme);
        }
    }
}
