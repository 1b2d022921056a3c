/*
 * Stand-in for the CAD program (no COM, no CAD program here): its documents. A document is a file
 * in the stand-in's own plain text format, one record a line, "Kind: field | field | key=value",
 * '#' starts a comment:
 *   Type: Assembly | Part | SheetMetal | SyncPart | SyncSheetMetal | SyncAssembly | Draft
 *   Weldment: True
 *   FaceStyle / FillStyle / HatchPatternStyle / LinearStyle / DimensionStyle: name | key=value ...
 *   ViewStyle: name | key=value ... | Light=r g b h v (repeated, angles in radians)
 *   BaseStyle: slot | face style name        ActiveDimensionStyle: name
 *   Unit: type | units | precision           Global: id | value
 *   RefPlane: name | Visible=True            CoordinateSystem: name | Visible=True
 *   Occurrence: path relative to this file | PatternItem=False | StructuralFrame=False | Suppressed=False
 *   Property: set | id | name | value        View: ViewStyle=name | Orientation=name | Fit=True
 * The type is read from the Type line, never from the extension. The file's read-only attribute
 * is the document's read-only state; Save writes the model back.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;

namespace SolidEdgeFramework
{
    public enum DocumentTypeConstants
    {
        igPartDocument = 1,
        igDraftDocument = 2,
        igAssemblyDocument = 3,
        igSheetMetalDocument = 4,
        igSyncPartDocument = 8,
        igSyncSheetMetalDocument = 9,
        igSyncAssemblyDocument = 10
    }

    public enum DocumentStatus { igStatusAvailable = 0, igStatusInWork = 1, igStatusInReview = 2 }

    public enum seStyleTypeConstants { seStyleTypeDimension, seStyleTypeFill, seStyleTypeHatchPattern, seStyleTypeLinear }

    /// <summary>
    /// This enum and the empty enums of the assembly and part namespaces below have no members in
    /// this stub, unlike the real type libraries, which name them. A caller's value reaches the
    /// stub only as the integer it is cast to.
    /// </summary>
    public enum ApplicationGlobalConstants { }

    public class SolidEdgeDocument
    {
        internal string path;
        internal DocumentTypeConstants type;
        internal bool weldment, readOnly, dirty, hasWindow, open, fit;
        internal string orientation = "";
        internal ViewStyle viewStyle;
        internal Application application;
        internal readonly FaceStyles faceStyles = new FaceStyles();
        internal readonly ViewStyles viewStyles = new ViewStyles();
        internal readonly FillStyles fillStyles = new FillStyles();
        internal readonly HatchPatternStyles hatchPatternStyles = new HatchPatternStyles();
        internal readonly LinearStyles linearStyles = new LinearStyles();
        internal readonly SolidEdgeFrameworkSupport.DimensionStyles dimensionStyles = new SolidEdgeFrameworkSupport.DimensionStyles();
        internal SolidEdgeFrameworkSupport.DimensionStyle activeDimensionStyle;
        internal readonly Dictionary<int, FaceStyle> baseStyles = new Dictionary<int, FaceStyle>();
        internal readonly UnitsOfMeasure units = new UnitsOfMeasure();
        internal readonly List<SolidEdgeStandIn.Shown> refPlanes = new List<SolidEdgeStandIn.Shown>();
        internal readonly List<SolidEdgeStandIn.Shown> coordinateSystems = new List<SolidEdgeStandIn.Shown>();
        internal readonly List<SolidEdgeAssembly.Occurrence> occurrences = new List<SolidEdgeAssembly.Occurrence>();
        internal readonly List<string[]> properties = new List<string[]>();
        internal readonly SortedDictionary<int, string> globals = new SortedDictionary<int, string>();

        static readonly string[] typeNames = { "Part", "Assembly", "SheetMetal", "SyncPart", "SyncSheetMetal", "SyncAssembly", "Draft" };
        static readonly DocumentTypeConstants[] types = {
            DocumentTypeConstants.igPartDocument, DocumentTypeConstants.igAssemblyDocument, DocumentTypeConstants.igSheetMetalDocument,
            DocumentTypeConstants.igSyncPartDocument, DocumentTypeConstants.igSyncSheetMetalDocument, DocumentTypeConstants.igSyncAssemblyDocument,
            DocumentTypeConstants.igDraftDocument };

        internal SolidEdgeDocument()
        {
            faceStyles.document = viewStyles.document = fillStyles.document = hatchPatternStyles.document = linearStyles.document = dimensionStyles.document = this;
        }

        /// <summary>Reads a document file; the Type line chooses the class.</summary>
        internal static SolidEdgeDocument Load(string file)
        {
            file = Path.GetFullPath(file);
            var lines = File.ReadAllLines(file).Select(l => l.Trim()).Where(l => l.Length > 0 && !l.StartsWith("#"))
                .Select(l => l.Split(new[] { ':' }, 2)).Where(p => p.Length == 2)
                .Select(p => new { Kind = p[0].Trim(), Fields = p[1].Split('|').Select(f => f.Trim()).ToArray() }).ToList();
            var typeLine = lines.FirstOrDefault(l => l.Kind == "Type")
                ?? throw new COMException("The file " + file + " is no document.", unchecked((int)0x80004005));
            var index = Array.IndexOf(typeNames, typeLine.Fields[0]);
            if (index < 0) throw new COMException("Unknown document type " + typeLine.Fields[0] + ".", unchecked((int)0x80004005));
            var type = types[index];
            // A Draft file loads as a SheetMetalDocument in this stub, with the model styles and
            // reference planes. The real program opens a draft as a draft document of its own.
            // Here Type still reads igDraftDocument.
            SolidEdgeDocument doc =
                type == DocumentTypeConstants.igAssemblyDocument || type == DocumentTypeConstants.igSyncAssemblyDocument ? new SolidEdgeAssembly.AssemblyDocument()
                : type == DocumentTypeConstants.igPartDocument || type == DocumentTypeConstants.igSyncPartDocument ? new SolidEdgePart.PartDocument()
                : (SolidEdgeDocument)new SolidEdgePart.SheetMetalDocument();
            doc.path = file;
            doc.type = type;
            doc.readOnly = new FileInfo(file).IsReadOnly;
            foreach (var l in lines)
            {
                var f = l.Fields;
                var keys = f.Skip(l.Kind == "View" ? 0 : 1).Where(x => x.Contains("=")).Select(x => x.Split(new[] { '=' }, 2)).ToList();
                string Key(string k, string d) => keys.Where(x => x[0] == k).Select(x => x[1]).DefaultIfEmpty(d).Last();
                switch (l.Kind)
                {
                    case "Weldment": doc.weldment = bool.Parse(f[0]); break;
                    case "FaceStyle": Fill(doc.faceStyles.Add(f[0]), keys); break;
                    case "FillStyle": Fill(doc.fillStyles.Add(f[0]), keys); break;
                    case "HatchPatternStyle": Fill(doc.hatchPatternStyles.Add(f[0]), keys); break;
                    case "LinearStyle": Fill(doc.linearStyles.Add(f[0]), keys); break;
                    case "DimensionStyle": Fill(doc.dimensionStyles.Add(f[0]), keys); break;
                    case "ViewStyle":
                        var vs = doc.viewStyles.Add(f[0]);
                        Fill(vs, keys.Where(k => k[0] != "Light"));
                        vs.lights.AddRange(keys.Where(k => k[0] == "Light").Select(k => k[1].Split(' ').Select(Float).ToArray()));
                        break;
                    case "BaseStyle": doc.baseStyles[int.Parse(f[0])] = doc.faceStyles.Find(f[1]); break;
                    case "ActiveDimensionStyle": doc.activeDimensionStyle = doc.dimensionStyles.Find(f[0]); break;
                    case "Unit": doc.units.list.Add(new UnitOfMeasure { Type = int.Parse(f[0]), Units = int.Parse(f[1]), Precision = int.Parse(f[2]) }); break;
                    case "RefPlane": doc.refPlanes.Add(new SolidEdgePart.RefPlane { Name = f[0], Visible = bool.Parse(Key("Visible", "True")) }); break;
                    case "CoordinateSystem": doc.coordinateSystems.Add(new SolidEdgeStandIn.Shown { Name = f[0], Visible = bool.Parse(Key("Visible", "True")) }); break;
                    case "Occurrence":
                        doc.occurrences.Add(new SolidEdgeAssembly.Occurrence
                        {
                            parent = doc, file = f[0], IsPatternItem = bool.Parse(Key("PatternItem", "False")),
                            IsStructuralFrameItem = bool.Parse(Key("StructuralFrame", "False")), suppressed = bool.Parse(Key("Suppressed", "False"))
                        });
                        break;
                    case "Property": doc.properties.Add(new[] { f[0], f[1], f[2], f.Length > 3 ? f[3] : null }); break;
                    case "Global": doc.globals[int.Parse(f[0])] = f.Length > 1 ? f[1] : ""; break;
                    case "View":
                        doc.viewStyle = doc.viewStyles.Find(Key("ViewStyle", ""));
                        doc.orientation = Key("Orientation", "");
                        doc.fit = bool.Parse(Key("Fit", "False"));
                        break;
                }
            }
            return doc;
        }

        static float Float(string s) => float.Parse(s, CultureInfo.InvariantCulture);

        static void Fill(SolidEdgeStandIn.Style style, IEnumerable<string[]> keys)
        {
            foreach (var k in keys) style.settings[k[0]] = k[1];
        }

        static string Styles(string kind, IEnumerable<SolidEdgeStandIn.Style> styles) =>
            string.Concat(styles.Select(s => kind + ": " + string.Join(" | ", s.Fields()) + Environment.NewLine));

        /// <summary>Writes the model to the file, as it stands.</summary>
        internal void Write(string file)
        {
            var t = new StringBuilder();
            t.AppendLine("Type: " + typeNames[Array.IndexOf(types, type)]);
            if (weldment) t.AppendLine("Weldment: True");
            t.Append(Styles("FaceStyle", faceStyles.list));
            t.Append(Styles("ViewStyle", viewStyles.list));
            t.Append(Styles("DimensionStyle", dimensionStyles.list));
            t.Append(Styles("FillStyle", fillStyles.list));
            t.Append(Styles("HatchPatternStyle", hatchPatternStyles.list));
            t.Append(Styles("LinearStyle", linearStyles.list));
            foreach (var b in baseStyles.Where(b => b.Value != null)) t.AppendLine("BaseStyle: " + b.Key + " | " + b.Value.name);
            if (activeDimensionStyle != null) t.AppendLine("ActiveDimensionStyle: " + activeDimensionStyle.name);
            foreach (var u in units.list) t.AppendLine("Unit: " + u.Type + " | " + u.Units + " | " + u.Precision);
            foreach (var p in refPlanes) t.AppendLine("RefPlane: " + p.Name + " | Visible=" + p.Visible);
            foreach (var c in coordinateSystems) t.AppendLine("CoordinateSystem: " + c.Name + " | Visible=" + c.Visible);
            foreach (var o in occurrences)
                t.AppendLine("Occurrence: " + o.file + " | PatternItem=" + o.IsPatternItem + " | StructuralFrame=" + o.IsStructuralFrameItem + " | Suppressed=" + o.suppressed);
            foreach (var p in properties) t.AppendLine("Property: " + string.Join(" | ", p));
            foreach (var g in globals) t.AppendLine("Global: " + g.Key + " | " + g.Value);
            t.AppendLine("View: ViewStyle=" + viewStyle?.name + " | Orientation=" + orientation + " | Fit=" + fit);
            File.WriteAllText(file, t.ToString());
        }

        internal bool StyleInUse(SolidEdgeStandIn.Style style) =>
            baseStyles.ContainsValue(style as FaceStyle) || style == viewStyle || style == activeDimensionStyle;

        public DocumentTypeConstants Type => type;
        public string FullName => path;
        public Application Application => application;

        /// <summary>Cleared only when the file itself is no longer read-only.</summary>
        public bool ReadOnly
        {
            get => readOnly;
            set
            {
                if (!value && new FileInfo(path).IsReadOnly)
                    throw new COMException("The file " + path + " is read-only.", unchecked((int)0x80004005));
                readOnly = value;
            }
        }

        public bool Dirty { get => dirty; set => dirty = value; }

        /// <summary>The document status, kept as property 7 of ExtendedSummaryInformation.</summary>
        public DocumentStatus Status
        {
            get => (DocumentStatus)int.Parse(SolidEdgeStandIn.PropertyRecords.Read(properties, "ExtendedSummaryInformation", 7, null) ?? "0");
            set => SolidEdgeStandIn.PropertyRecords.Write(properties, "ExtendedSummaryInformation", 7, "Status", value);
        }

        public PropertySets Properties => new PropertySets(this);
        public UnitsOfMeasure UnitsOfMeasure => units;
        public Windows Windows => new Windows { document = this };

        public void Save()
        {
            if (readOnly) throw new COMException("The document " + path + " is read-only.", unchecked((int)0x80070005));
            // Save rewrites the whole file from the model. Comment lines and records of kinds the
            // loader does not know are not kept.
            Write(path);
            dirty = false;
        }

        public void Close()
        {
            open = false;
            hasWindow = false;
            // Close takes no SaveChanges argument here and never saves. Because the document
            // leaves the application's list, the process-end save set up with
            // SOLIDEDGE_STANDIN_SAVEALL no longer sees its changes.
            application?.documents.Remove(this);
        }
    }

    public class UnitOfMeasure
    {
        public int Type { get; set; }
        public int Units { get; set; }
        public int Precision { get; set; }
    }

    public class UnitsOfMeasure : IEnumerable
    {
        internal readonly List<UnitOfMeasure> list = new List<UnitOfMeasure>();
        public int Count => list.Count;
        public UnitOfMeasure Item(int Index) => list[Index - 1];
        public IEnumerator GetEnumerator() => list.GetEnumerator();
    }

    public class Windows
    {
        internal SolidEdgeDocument document;

        /// <summary>
        /// Only window 1 exists, and only while the document has a window. Each call builds a new
        /// Window and View over the same document fields, so views share the document's view style,
        /// orientation and fit.
        /// </summary>
        public object Item(int Index) => document.hasWindow && Index == 1 ? new Window { View = new View { document = document } }
            : throw new COMException("The document has no window " + Index + ".", unchecked((int)0x8002000B));
    }

    public class Window
    {
        public View View { get; internal set; }
    }

    public class View
    {
        internal SolidEdgeDocument document;

        public ViewStyle ViewStyle { get => document.viewStyle; set => document.viewStyle = value; }

        /// <summary>
        /// Any name is taken as it stands and only recorded as the orientation, with Fit cleared.
        /// Nothing is turned here, where the real program reorients the view.
        /// </summary>
        public void ApplyNamedView(string ViewName)
        {
            document.orientation = ViewName;
            document.fit = false;
        }

        /// <summary>
        /// Only sets the flag written as Fit=True in the View record; no view is zoomed in this
        /// stub.
        /// </summary>
        public void Fit() => document.fit = true;
    }

    public class CoordinateSystems
    {
        internal SolidEdgeDocument document;

        public bool Visible
        {
            get => document.coordinateSystems.Any(c => c.Visible);
            set => document.coordinateSystems.ForEach(c => c.Visible = value);
        }
    }
}

namespace SolidEdgeStandIn
{
    public class Shown
    {
        public string Name { get; set; }
        public bool Visible { get; set; }
    }

    /// <summary>What part, sheet-metal and assembly documents share: their styles and their import.</summary>
    public abstract class ModelDocument : SolidEdgeFramework.SolidEdgeDocument
    {
        public SolidEdgeFramework.FaceStyles FaceStyles => faceStyles;
        public SolidEdgeFramework.ViewStyles ViewStyles => viewStyles;
        public SolidEdgeFramework.FillStyles FillStyles => fillStyles;
        public SolidEdgeFramework.HatchPatternStyles HatchPatternStyles => hatchPatternStyles;
        public SolidEdgeFramework.LinearStyles LinearStyles => linearStyles;
        public SolidEdgeFrameworkSupport.DimensionStyles DimensionStyles => dimensionStyles;
        public SolidEdgeFramework.CoordinateSystems CoordinateSystems => new SolidEdgeFramework.CoordinateSystems { document = this };

        /// <summary>Takes the face styles of a document file.</summary>
        public void ImportStyles(string Filename, bool bOverwrite) => faceStyles.ImportAll(Load(Filename).faceStyles, bOverwrite);

        /// <summary>Takes the styles of one kind from an open document.</summary>
        public void ImportStyles2(SolidEdgeFramework.seStyleTypeConstants StyleType, bool bOverwrite, object SourceDocument)
        {
            var source = (SolidEdgeFramework.SolidEdgeDocument)SourceDocument;
            switch (StyleType)
            {
                case SolidEdgeFramework.seStyleTypeConstants.seStyleTypeDimension: dimensionStyles.ImportAll(source.dimensionStyles, bOverwrite); break;
                case SolidEdgeFramework.seStyleTypeConstants.seStyleTypeFill: fillStyles.ImportAll(source.fillStyles, bOverwrite); break;
                case SolidEdgeFramework.seStyleTypeConstants.seStyleTypeHatchPattern: hatchPatternStyles.ImportAll(source.hatchPatternStyles, bOverwrite); break;
                case SolidEdgeFramework.seStyleTypeConstants.seStyleTypeLinear: linearStyles.ImportAll(source.linearStyles, bOverwrite); break;
            }
        }

        internal void GetBase(int slot, out SolidEdgeFramework.FaceStyle style) => baseStyles.TryGetValue(slot, out style);

        internal void SetBase(int slot, SolidEdgeFramework.FaceStyle style) =>
            baseStyles[slot] = faceStyles.list.Contains(style) ? style : throw new COMException("The face style is not in this document.", unchecked((int)0x80070057));

        internal void SetGlobal(int id, object value) => globals[id] = Convert.ToString(value, CultureInfo.InvariantCulture);
    }
}

namespace SolidEdgeAssembly
{
    public enum AssemblyBaseStylesConstants { }

    public class AssemblyDocument : SolidEdgeStandIn.ModelDocument
    {
        public bool WeldmentAssembly => weldment;
        public AsmRefPlanes AsmRefPlanes => new AsmRefPlanes { document = this };
        public Occurrences Occurrences => new Occurrences { list = occurrences };
        public void GetBaseStyle(AssemblyBaseStylesConstants BaseStyle, out SolidEdgeFramework.FaceStyle FaceStyle) => GetBase((int)BaseStyle, out FaceStyle);
        public void SetBaseStyle(AssemblyBaseStylesConstants BaseStyle, SolidEdgeFramework.FaceStyle FaceStyle) => SetBase((int)BaseStyle, FaceStyle);

        /// <summary>Loads every component that is not suppressed.</summary>
        public void ActivateAll()
        {
            foreach (var o in occurrences.Where(o => !o.suppressed && File.Exists(o.OccurrenceFileName))) _ = o.OccurrenceDocument;
        }
    }

    public class AsmRefPlanes
    {
        internal SolidEdgeFramework.SolidEdgeDocument document;

        public bool Visible
        {
            get => document.refPlanes.Any(p => p.Visible);
            set => document.refPlanes.ForEach(p => p.Visible = value);
        }
    }

    public class Occurrences : IEnumerable
    {
        internal List<Occurrence> list;
        public int Count => list.Count;
        public IEnumerator GetEnumerator() => list.ToList().GetEnumerator();
    }

    public class Occurrence
    {
        internal SolidEdgeFramework.SolidEdgeDocument parent;
        internal string file;
        internal bool suppressed;

        public bool IsPatternItem { get; internal set; }
        public bool IsStructuralFrameItem { get; internal set; }

        /// <summary>The component's full path; a relative path counts from the assembly's folder.</summary>
        public string OccurrenceFileName => Path.GetFullPath(Path.Combine(Path.GetDirectoryName(parent.path), file));

        public bool Subassembly
        {
            get
            {
                // The component file is read again at every access. A missing file or one without
                // a Type line throws here, where the real program answers from the loaded
                // assembly.
                var t = SolidEdgeFramework.SolidEdgeDocument.Load(OccurrenceFileName).Type;
                return t == SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument || t == SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument;
            }
        }

        /// <summary>The component's document, opened without a window; a suppressed or missing one fails.</summary>
        public object OccurrenceDocument
        {
            get
            {
                if (suppressed || !File.Exists(OccurrenceFileName))
                    throw new COMException("The occurrence " + file + " is not loaded.", unchecked((int)0x80004005));
                return (parent.application ?? SolidEdgeFramework.Application.Instance).Open(OccurrenceFileName, false);
            }
        }
    }
}

namespace SolidEdgePart
{
    public enum PartBaseStylesConstants { sePartBaseStyle, seConstructionBaseStyle, seThreadedCylindersBaseStyle }
    public enum PartGlobalConstants { }
    public enum SheetMetalGlobalConstants { }

    public class RefPlane : SolidEdgeStandIn.Shown { }

    public class RefPlanes : IEnumerable
    {
        internal List<SolidEdgeStandIn.Shown> list;
        public IEnumerator GetEnumerator() => list.ToList().GetEnumerator();
    }

    public class PartDocument : SolidEdgeStandIn.ModelDocument
    {
        public RefPlanes RefPlanes => new RefPlanes { list = refPlanes };
        public void GetBaseStyle(PartBaseStylesConstants BaseStyle, out SolidEdgeFramework.FaceStyle FaceStyle) => GetBase((int)BaseStyle, out FaceStyle);
        public void SetBaseStyle(PartBaseStylesConstants BaseStyle, SolidEdgeFramework.FaceStyle FaceStyle) => SetBase((int)BaseStyle, FaceStyle);
        public void SetGlobalParameter(PartGlobalConstants Parameter, object Value) => SetGlobal((int)Parameter, Value);
    }

    public class SheetMetalDocument : SolidEdgeStandIn.ModelDocument
    {
        public RefPlanes RefPlanes => new RefPlanes { list = refPlanes };
        public void GetBaseStyle(PartBaseStylesConstants BaseStyle, out SolidEdgeFramework.FaceStyle FaceStyle) => GetBase((int)BaseStyle, out FaceStyle);
        public void SetBaseStyle(PartBaseStylesConstants BaseStyle, SolidEdgeFramework.FaceStyle FaceStyle) => SetBase((int)BaseStyle, FaceStyle);
        public void SetGlobalParameter(SheetMetalGlobalConstants Parameter, object Value) => SetGlobal((int)Parameter, Value);
    }
}
