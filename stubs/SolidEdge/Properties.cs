/*
 * Stand-in for the CAD program (no COM, no CAD program here): the file properties of a document,
 * kept as "Property: set | id | name | value" records of the document file. They are reached
 * through an open document (SolidEdgeFramework.PropertySets) or straight on the file
 * (SolidEdgeFileProperties.PropertySets). A property that is not there raises DISP_E_BADINDEX
 * when looked up by name or read by id, as the real program does; a record without its value
 * field is a property with no value (Nothing).
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Runtime.InteropServices;

namespace SolidEdgeStandIn
{
    internal static class PropertyRecords
    {
        internal static readonly string[] Sets = { "SummaryInformation", "DocumentSummaryInformation", "ExtendedSummaryInformation", "ProjectInformation", "MechanicalModeling", "Custom" };

        internal static string[] Find(List<string[]> records, string set, int? id, string name) =>
            records.FirstOrDefault(r => r[0] == set && (id.HasValue ? r[1] == id.Value.ToString(CultureInfo.InvariantCulture) : r[2] == name));

        internal static string Read(List<string[]> records, string set, int? id, string name) => Find(records, set, id, name)?[3];

        internal static void Write(List<string[]> records, string set, int? id, string name, object value)
        {
            var text = value is Enum ? Convert.ToInt32(value).ToString(CultureInfo.InvariantCulture) : Convert.ToString(value, CultureInfo.InvariantCulture) ?? "";
            var record = Find(records, set, id, name);
            if (record == null)
            {
                var newId = id ?? records.Where(r => r[0] == set).Select(r => int.Parse(r[1], CultureInfo.InvariantCulture)).DefaultIfEmpty(1).Max() + 1;
                records.Add(new[] { set, newId.ToString(CultureInfo.InvariantCulture), name ?? "", text });
            }
            else record[3] = text;
        }
    }

    public class PropertySetsBase<TProperties, TProperty> where TProperties : PropertiesBase<TProperty>, new() where TProperty : PropertyBase, new()
    {
        internal List<string[]> records;

        public TProperties Item(object Index)
        {
            var name = Convert.ToString(Index, CultureInfo.InvariantCulture);
            if (!PropertyRecords.Sets.Contains(name) && !records.Any(r => r[0] == name))
                throw new COMException("No property set " + name + ".", unchecked((int)0x8002000B));
            return new TProperties { records = records, set = name };
        }
    }

    public class PropertiesBase<TProperty> where TProperty : PropertyBase, new()
    {
        internal List<string[]> records;
        internal string set;

        public string Name => set;
        public TProperty Item(object Index)
        {
            var name = Convert.ToString(Index, CultureInfo.InvariantCulture);
            if (PropertyRecords.Find(records, set, null, name) == null)
                throw new COMException("No property " + name + " in " + set + ".", unchecked((int)0x8002000B));
            return new TProperty { records = records, set = set, name = name };
        }
        public TProperty PropertyByID(int PropertyID) => new TProperty { records = records, set = set, id = PropertyID };

        public TProperty Add(object Name, object Value)
        {
            PropertyRecords.Write(records, set, null, Convert.ToString(Name, CultureInfo.InvariantCulture), Value);
            return Item(Name);
        }
    }

    public class PropertyBase
    {
        internal List<string[]> records;
        internal string set, name;
        internal int? id;

        public object Value
        {
            get
            {
                var v = (PropertyRecords.Find(records, set, id, name)
                    ?? throw new COMException("No property " + (name ?? id.ToString()) + " in " + set + ".", unchecked((int)0x8002000B)))[3];
                return v?.Length == 0 ? string.Empty : v;
            }
            set => PropertyRecords.Write(records, set, id, name, value);
        }
    }
}

namespace SolidEdgeFramework
{
    public class PropertySets : SolidEdgeStandIn.PropertySetsBase<Properties, Property>
    {
        internal PropertySets(SolidEdgeDocument document) { records = document.properties; }
    }

    public class Properties : SolidEdgeStandIn.PropertiesBase<Property> { }

    public class Property : SolidEdgeStandIn.PropertyBase { }
}

namespace SolidEdgeFileProperties
{
    /// <summary>The properties of a document file, read and written without the application.</summary>
    public class PropertySets : SolidEdgeStandIn.PropertySetsBase<Properties, Property>
    {
        SolidEdgeFramework.SolidEdgeDocument document;

        /// <summary>
        /// ReadOnly is ignored in this stub, unlike the real program, which opens such a file for
        /// reading only. Save still writes the file, and it rewrites the whole document from the
        /// model, not just its properties.
        /// </summary>
        public void Open(string Filename, bool ReadOnly = false)
        {
            document = SolidEdgeFramework.SolidEdgeDocument.Load(Filename);
            records = document.properties;
        }

        public void Save() => document.Write(document.path);

        public void Close()
        {
            document = null;
            records = null;
        }
    }

    public class Properties : SolidEdgeStandIn.PropertiesBase<Property> { }

    public class Property : SolidEdgeStandIn.PropertyBase { }
}

namespace SolidEdgeConstants
{
    public enum DocumentStatus { igStatusAvailable = 0, igStatusInWork = 1, igStatusInReview = 2 }
}
