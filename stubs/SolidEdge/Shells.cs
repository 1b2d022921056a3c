/*
 * Stand-in for the CAD program's interop types (no COM here): the types that only the
 * declarations in 002_SolidEdgePart name. Nothing calls them, so they are empty shells.
 */
namespace SolidEdgeFramework
{
    /// <summary>
    /// These enums have no constants and the interfaces below declare no members, unlike the CAD
    /// program's interop types, which define both.
    /// </summary>
    public enum KeyPointType { }
    public enum ObjectType { }
}

namespace SolidEdgeFrameworkSupport
{
    public enum DimTermTypeConstants { }
}

namespace SolidEdgeGeometry
{
    public enum FeatureTopologyQueryTypeConstants { }
}

namespace SolidEdgePart
{
    public enum DimpleFeatureConstants { }
    public enum DividedPartCutDirectionConstants { }
    public enum DividedPartStatusConstants { }
    public enum FeaturePropertyConstants { }
    public enum FeatureStatusConstants { }
    public enum FeatureTypeConstants { }
    public enum MeasureVariableTypeConstants { }
    public enum MeasureVariableValueConstants { }
    public enum ModelingModeConstants { }
    public interface Dimple { }
    public interface MatchFlangeFace { }
    public interface MeshControl { }
    public interface SuppressVariable { }
    public interface Thicken { }
    public interface Thin { }
    public interface Thinwall { }
}

namespace SolidEdgeAssembly
{
    public enum HarnessTypeConstants { }
    public enum VirtualComponentPublishConstants { }
    public enum VirtualComponentStatusConstants { }
    public enum VirtualComponentTypeConstants { }
    public interface AssemblyProperty { }
    public interface VirtualComponent { }
    public interface VirtualComponentOccurrence { }
}

namespace SolidEdgeDraft
{
    public interface ModelNode { }
    public interface TableCell { }
}

namespace RevisionManager
{
    public enum CheckInOptions { }
    public enum CookieDataToGet { }
    public enum DocumentAccess { }
    public enum DocumentStatus { }
    public enum InsightSPUserRights { }
    public enum OverWriteFilesOption { }
    public enum RevisionRuleType { }
    public enum SPServerType { }
    public enum UploadType { }
}
