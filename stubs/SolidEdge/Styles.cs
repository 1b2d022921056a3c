/*
 * Stand-in for the CAD program (no COM, no CAD program here): the style objects and their
 * collections. A style is a name with its settings; collections enumerate a snapshot, so a caller
 * may delete while it walks them. A style in use (base style, the view's style, the active
 * dimension style) refuses deletion as the real program does.
 */
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Runtime.InteropServices;

namespace SolidEdgeStandIn
{
    /// <summary>
    /// The style types share this base and the style collections share the generic base below,
    /// whereas in the program's interop each style and each collection is its own COM interface
    /// with no common base.
    /// </summary>
    public abstract class Style
    {
        internal string name;
        /// <summary>
        /// Every setting lives only in this string dictionary. A key that was never set, or a value
        /// that does not parse, reads back as an empty string, 0 or false. The program's own style
        /// objects report the values the program holds for that style.
        /// </summary>
        internal readonly Dictionary<string, string> settings = new Dictionary<string, string>();
        internal SolidEdgeFramework.SolidEdgeDocument document;
        internal IList owner;

        internal string Get(string key) => settings.TryGetValue(key, out var v) ? v : "";
        internal double GetDouble(string key) => double.TryParse(Get(key), NumberStyles.Float, CultureInfo.InvariantCulture, out var d) ? d : 0;
        internal int GetInt(string key) => int.TryParse(Get(key), NumberStyles.Integer, CultureInfo.InvariantCulture, out var i) ? i : 0;
        internal bool GetBool(string key) => bool.TryParse(Get(key), out var b) && b;
        internal void Set(string key, object value) => settings[key] = System.Convert.ToString(value, CultureInfo.InvariantCulture);

        internal virtual void CopyFrom(Style source)
        {
            settings.Clear();
            foreach (var kv in source.settings) settings[kv.Key] = kv.Value;
        }

        /// <summary>The style's fields in a document file: its name, then key=value settings.</summary>
        internal virtual IEnumerable<string> Fields() => new[] { name }.Concat(settings.Select(kv => kv.Key + "=" + kv.Value));

        internal void Remove()
        {
            if (document.StyleInUse(this))
                throw new COMException("The style " + name + " is in use and cannot be deleted.", unchecked((int)0x80004005));
            owner.Remove(this);
        }
    }

    public abstract class StyleCollection<T> : IEnumerable<T> where T : Style, new()
    {
        internal readonly List<T> list = new List<T>();
        internal SolidEdgeFramework.SolidEdgeDocument document;

        public int Count => list.Count;
        public IEnumerator<T> GetEnumerator() => list.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();

        /// <summary>By name, or by 1-based position.</summary>
        public T Item(object index)
        {
            T style = index is int i ? (i >= 1 && i <= list.Count ? list[i - 1] : null) : Find(System.Convert.ToString(index));
            return style ?? throw new COMException("No style " + index + ".", unchecked((int)0x8002000B));
        }

        internal T Find(string name) => list.FirstOrDefault(s => s.name == name);

        internal T Add(string name)
        {
            var style = new T { name = name, document = document, owner = list };
            list.Add(style);
            return style;
        }

        /// <summary>A style of the same name takes the source's settings only with overwrite.</summary>
        internal T Import(T source, bool overwrite)
        {
            var own = Find(source.name);
            if (own == null) own = Add(source.name);
            else if (!overwrite) return own;
            own.CopyFrom(source);
            return own;
        }

        internal void ImportAll(StyleCollection<T> source, bool overwrite)
        {
            foreach (var s in source.list) Import(s, overwrite);
        }

        internal void RemoveByName(string name) => Item(name).Remove();
    }
}

namespace SolidEdgeFramework
{
    public class FaceStyle : SolidEdgeStandIn.Style
    {
        public string StyleName { get => name; set => name = value; }
        public void Delete() => Remove();
    }

    public class FaceStyles : SolidEdgeStandIn.StyleCollection<FaceStyle> { }

    public class FillStyle : SolidEdgeStandIn.Style
    {
        public string Name => name;
    }

    public class FillStyles : SolidEdgeStandIn.StyleCollection<FillStyle>
    {
        public void Remove(string Name) => RemoveByName(Name);
    }

    public class HatchPatternStyle : SolidEdgeStandIn.Style
    {
        public string Name => name;
    }

    public class HatchPatternStyles : SolidEdgeStandIn.StyleCollection<HatchPatternStyle>
    {
        public void Remove(string Name) => RemoveByName(Name);
    }

    public class LinearStyle : SolidEdgeStandIn.Style
    {
        public string Name => name;
    }

    public class LinearStyles : SolidEdgeStandIn.StyleCollection<LinearStyle>
    {
        public void Remove(string Name) => RemoveByName(Name);
    }

    /// <summary>A view style: display settings and up to eight lights (colour, horizontal and vertical angle).</summary>
    public class ViewStyle : SolidEdgeStandIn.Style
    {
        internal readonly List<float[]> lights = new List<float[]>();

        public string StyleName
        {
            get => name;
            set
            {
                if (value != name && ((IEnumerable<ViewStyle>)owner).Any(s => s.name == value))
                    throw new COMException("A view style named " + value + " exists already.", unchecked((int)0x80004005));
                name = value;
            }
        }

        public void Delete() => Remove();

        public double AmbientRed { get => GetDouble("AmbientRed"); set => Set("AmbientRed", value); }
        public double AmbientGreen { get => GetDouble("AmbientGreen"); set => Set("AmbientGreen", value); }
        public double AmbientBlue { get => GetDouble("AmbientBlue"); set => Set("AmbientBlue", value); }
        public string BackgroundImageFile { get => Get("BackgroundImageFile"); set => Set("BackgroundImageFile", value); }
        public bool Perspective { get => GetBool("Perspective"); set => Set("Perspective", value); }
        public int AntialiasLevel { get => GetInt("AntialiasLevel"); set => Set("AntialiasLevel", value); }
        public int RenderMode { get => GetInt("RenderMode"); set => Set("RenderMode", value); }
        public int RenderModeType { get => GetInt("RenderModeType"); set => Set("RenderModeType", value); }
        public int HiddenLineMode { get => GetInt("HiddenLineMode"); set => Set("HiddenLineMode", value); }
        public bool HiddenLines { get => GetBool("HiddenLines"); set => Set("HiddenLines", value); }
        public double DimPercentage { get => GetDouble("DimPercentage"); set => Set("DimPercentage", value); }
        public bool Textures { get => GetBool("Textures"); set => Set("Textures", value); }
        public bool Silhouettes { get => GetBool("Silhouettes"); set => Set("Silhouettes", value); }
        public bool SilhouettesEnabled { get => GetBool("SilhouettesEnabled"); set => Set("SilhouettesEnabled", value); }
        public bool Reflections { get => GetBool("Reflections"); set => Set("Reflections", value); }
        public bool DropShadow { get => GetBool("DropShadow"); set => Set("DropShadow", value); }
        public bool FloorReflection { get => GetBool("FloorReflection"); set => Set("FloorReflection", value); }
        public bool DepthFading { get => GetBool("DepthFading"); set => Set("DepthFading", value); }
        public bool CastShadows { get => GetBool("CastShadows"); set => Set("CastShadows", value); }

        public int NumLights => lights.Count;

        public void GetLight(int Index, out float Red, out float Green, out float Blue, out float Horizontal, out float Vertical)
        {
            var l = Light(Index);
            Red = l[0]; Green = l[1]; Blue = l[2]; Horizontal = l[3]; Vertical = l[4];
        }

        public void SetLight(int Index, float Red, float Green, float Blue, float Horizontal, float Vertical) =>
            lights[lights.IndexOf(Light(Index))] = new[] { Red, Green, Blue, Horizontal, Vertical };

        public void AddLight(float Red, float Green, float Blue, float Horizontal, float Vertical, out int Index)
        {
            if (lights.Count >= 8) throw new COMException("A view style holds at most eight lights.", unchecked((int)0x80004005));
            lights.Add(new[] { Red, Green, Blue, Horizontal, Vertical });
            Index = lights.Count - 1;
        }

        float[] Light(int index) => index >= 0 && index < lights.Count ? lights[index]
            : throw new COMException("No light " + index + ".", unchecked((int)0x8002000B));

        internal override IEnumerable<string> Fields() =>
            base.Fields().Concat(lights.Select(l => "Light=" + string.Join(" ", l.Select(x => x.ToString("R", CultureInfo.InvariantCulture)))));

        internal override void CopyFrom(SolidEdgeStandIn.Style source)
        {
            base.CopyFrom(source);
            lights.Clear();
            lights.AddRange(((ViewStyle)source).lights.Select(l => (float[])l.Clone()));
        }
    }

    public class ViewStyles : SolidEdgeStandIn.StyleCollection<ViewStyle>
    {
        /// <summary>
        /// Copies the named view style from a document file. A name that is taken already gets a
        /// number, so the copy never replaces a style of this document.
        /// </summary>
        public ViewStyle AddFromFile(string Filename, string StyleName)
        {
            var source = SolidEdgeDocument.Load(Filename).viewStyles.Find(StyleName)
                ?? throw new COMException("No view style " + StyleName + " in " + Filename + ".", unchecked((int)0x8002000B));
            var name = StyleName;
            for (var n = 1; Find(name) != null; n++) name = StyleName + " (" + n + ")";
            var style = Add(name);
            style.CopyFrom(source);
            return style;
        }
    }
}

namespace SolidEdgeFrameworkSupport
{
    public class DimensionStyle : SolidEdgeStandIn.Style
    {
        public string Name => name;
    }

    public class DimensionStyles : SolidEdgeStandIn.StyleCollection<DimensionStyle>
    {
        /// <summary>The document's active dimension style, set by name.</summary>
        public string Active
        {
            get => document.activeDimensionStyle?.name ?? "";
            set => document.activeDimensionStyle = Item(value);
        }

        public void Remove(string Name) => RemoveByName(Name);
    }
}
