/*
 * Stand-in for the CAD program (no COM, no CAD program here): the running application, in
 * process, and the helpers that reach it (SolidEdgeCommunity, Marshal). The documents it has open
 * at start are the files listed in the environment variable SOLIDEDGE_STANDIN_DOCUMENTS
 * (separated by the path separator, ':' here), each in a window, the last one active. With
 * SOLIDEDGE_STANDIN_SAVEALL=1 the application saves its changed documents when the process ends,
 * as a user saving everything in the CAD program would.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;

namespace SolidEdgeFramework
{
    public class Application
    {
        internal static Application Instance;
        internal readonly List<SolidEdgeDocument> documents = new List<SolidEdgeDocument>();
        SolidEdgeDocument active;

        /// <summary>The application-wide parameters set by SetGlobalParameter.</summary>
        public readonly Dictionary<ApplicationGlobalConstants, object> GlobalParameters = new Dictionary<ApplicationGlobalConstants, object>();

        internal static Application Start()
        {
            if (Instance != null) return Instance;
            Instance = new Application();
            foreach (var file in (Environment.GetEnvironmentVariable("SOLIDEDGE_STANDIN_DOCUMENTS") ?? "")
                .Split(new[] { System.IO.Path.PathSeparator }, StringSplitOptions.RemoveEmptyEntries))
                Instance.Open(file, true);
            if (Environment.GetEnvironmentVariable("SOLIDEDGE_STANDIN_SAVEALL") == "1")
                AppDomain.CurrentDomain.ProcessExit += (s, e) =>
                {
                    foreach (var d in Instance.documents.Where(d => d.dirty && !d.readOnly).ToList()) d.Save();
                };
            return Instance;
        }

        /// <summary>Opens a document file, or hands back the document that has it open already.</summary>
        internal SolidEdgeDocument Open(string file, bool window)
        {
            var full = System.IO.Path.GetFullPath(file);
            var doc = documents.FirstOrDefault(d => string.Equals(d.path, full, StringComparison.OrdinalIgnoreCase));
            if (doc == null)
            {
                doc = SolidEdgeDocument.Load(full);
                doc.application = this;
                doc.open = true;
                documents.Add(doc);
            }
            if (window)
            {
                doc.hasWindow = true;
                active = doc;
            }
            return doc;
        }

        public string Version => "1.0";

        public object ActiveDocument
        {
            get
            {
                var doc = active != null && active.open ? active : documents.LastOrDefault(d => d.hasWindow);
                return doc ?? throw new COMException("There is no active document.", unchecked((int)0x80004005));
            }
        }

        public Documents Documents => new Documents { application = this };

        public void SetGlobalParameter(ApplicationGlobalConstants Parameter, object Value) => GlobalParameters[Parameter] = Value;

        public void DoIdle() { }
    }

    public class Documents
    {
        internal Application application;
        public int Count => application.documents.Count;

        /// <summary>Opens the file in a window and makes it the active document.</summary>
        public object Open(string Filename) => application.Open(Filename, true);
    }
}

namespace SolidEdgeCommunity
{
    public static class OleMessageFilter
    {
        /// <summary>No COM calls cross processes here, so there is nothing to filter.</summary>
        public static void Register() { }
        public static void Unregister() { }
    }

    public static class SolidEdgeUtils
    {
        /// <summary>The running application; it is started only when startIfNotRunning is set.</summary>
        public static SolidEdgeFramework.Application Connect(bool startIfNotRunning, bool ensureVisible)
        {
            if (SolidEdgeFramework.Application.Instance == null && !startIfNotRunning)
                throw new COMException("The application is not running.", unchecked((int)0x800401E3));
            return SolidEdgeFramework.Application.Start();
        }

        public static Version GetVersion() => new Version(1, 0);
    }
}

namespace SolidEdgeStandIn
{
    /// <summary>
    /// The two COM calls of System.Runtime.InteropServices.Marshal that Mono lacks for these
    /// objects; the callers reach them through a project import.
    /// </summary>
    public static class Marshal
    {
        /// <summary>A stand-in object holds no COM reference, so there is nothing to release.</summary>
        public static int ReleaseComObject(object o) =>
            System.Runtime.InteropServices.Marshal.IsComObject(o) ? System.Runtime.InteropServices.Marshal.ReleaseComObject(o) : 0;

        /// <summary>Opens the file in the running application, without a window, and returns the document.</summary>
        public static object BindToMoniker(string monikerName) => SolidEdgeFramework.Application.Start().Open(monikerName, false);
    }
}
