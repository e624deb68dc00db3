// Stand-in for the zip ActiveX control (CLSID 22208cae-22d3-11d5-94d9-98d9eac84c70), which can't be
// had: the members the programs call, unzipping for real with System.IO.Compression.
using System.IO;
using System.IO.Compression;
using System.Runtime.InteropServices;
using System.Text.RegularExpressions;

namespace Stubs
{
    [Guid("22208cae-22d3-11d5-94d9-98d9eac84c70")]
    public class ZipControl : StubControl
    {
        private string zipPath;

        public ZipControl()
        {
            Visible = false;
        }

        public string BasePath { get; set; }

        public void OpenZip(string Filename)
        {
            zipPath = Filename;
        }

        /// <summary>Extracts the entries whose names match SourceFile under BasePath, as DestFile unless that is a pattern.</summary>
        public void ExtractFile2(string SourceFile, string DestFile)
        {
            var pattern = new Regex("^" + Regex.Escape(SourceFile).Replace(@"\*", ".*").Replace(@"\?", ".") + "$", RegexOptions.IgnoreCase);
            using (ZipArchive zip = ZipFile.OpenRead(zipPath))
            {
                foreach (ZipArchiveEntry entry in zip.Entries)
                {
                    if (entry.Name == "" || !pattern.IsMatch(entry.Name)) continue;
                    string name = DestFile.IndexOfAny(new[] { '*', '?' }) < 0 ? DestFile : entry.FullName;
                    string target = Path.Combine(BasePath ?? "", name);
                    Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(target)));
                    entry.ExtractToFile(target, true);
                }
            }
        }

        public void Close()
        {
            zipPath = null;
        }
    }
}
