/*
 * Declares the COM interface through which .NET code reads and edits one sheet-metal dimple
 * feature in a running CAD application. Every member is a runtime-supplied stub, so each call or
 * property access goes straight into the native object. Strings cross as BSTRs, untyped object
 * results as IDispatch pointers, and optional outs as VARIANTs. Depth, the radii and TaperAngle
 * are plain get/set doubles, and the side and type options are DimpleFeatureConstants values.
 * Profiles and dimensions move in SAFEARRAYs of IDispatch, and the topology queries (Edges,
 * get_Faces, get_FacesByRay) return bare objects that the caller must cast to use.
 */
namespace SolidEdgePart
{
    using SolidEdgeFramework;
    using SolidEdgeGeometry;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Member order is part of the contract: the runtime binds a ComImport interface to the native
    /// object by position and by these DispIds, so adding, removing or moving a member makes calls
    /// land on the wrong native entry.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden), Guid("E354BA92-B1C7-11D2-BD80-08003641AB02"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface _IDimpleAuto
    {
        [DispId(3)]
        SolidEdgeFramework.Application Application { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(4)]
        object Parent { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x200a)]
        bool ShowDimensions { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x200d)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// C# calls this as dimple[type], and metadata names it Edges; the query constant picks
        /// which edges come back, and the result is an untyped dispatch object.
        /// </summary>
        [DispId(0x200e), IndexerName("Edges")]
        object this[[In] SolidEdgeGeometry.FeatureTopologyQueryTypeConstants EdgeType] { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// This is declared as a getter method rather than a second indexer because C# allows only
        /// one indexer per parameter list, and Edges already takes this same query constant; call
        /// it as get_Faces(type).
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        object get_Faces([In] SolidEdgeGeometry.FeatureTopologyQueryTypeConstants FaceType);
        /// <summary>
        /// The six doubles follow the parameter names: origin X, Y, Z, then direction X, Y, Z. For
        /// example, a ray from the origin along +Z is passed as 0, 0, 0, 0, 0, 1.
        /// </summary>
        [SpecialName] [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        object get_FacesByRay([In] double Xorigin, [In] double Yorigin, [In] double Zorigin, [In] double Xdir, [In] double Ydir, [In] double Zdir);
        /// <summary>
        /// Returns two points through six out parameters, (x1, y1, Z1) then (x2, y2, Z2), so C#
        /// callers must supply all six variables.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Range(out double x1, out double y1, out double Z1, out double x2, out double y2, out double Z2);
        [DispId(0x2012)]
        bool Suppress { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Delete();
        /// <summary>
        /// TargetFeature goes as a raw IDispatch pointer, so any object reference compiles here;
        /// whether it is a valid target is decided by the application.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Reorder([MarshalAs(UnmanagedType.IDispatch), In] object TargetFeature, [In] bool InsertBefore);
        [DispId(0x201a)]
        FeatureTypeConstants Type { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Despite [Optional], C# callers must still pass an out variable for Description; it
        /// returns as a VARIANT converted to object, and the status itself is the return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        FeatureStatusConstants get_Status([Out, MarshalAs(UnmanagedType.Struct), Optional] out object Description);
        /// <summary>
        /// Same signature and marshaling as get_Status, but exposed as an ordinary method rather
        /// than a property getter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        FeatureStatusConstants GetStatusEx([Out, MarshalAs(UnmanagedType.Struct), Optional] out object Description);
        [DispId(0x206d)]
        double Depth { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x206e)]
        double DieRadius { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// DimensionType, RoundCorners, RoundEdges, DepthSide, ProfileSide and MaterialSide all
        /// share DimpleFeatureConstants, so nothing in the type system keeps one property's values
        /// out of another.
        /// </summary>
        [DispId(0x206f)]
        DimpleFeatureConstants DimensionType { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x2070)]
        DimpleFeatureConstants RoundCorners { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x2071)]
        DimpleFeatureConstants RoundEdges { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x2076)]
        DimpleFeatureConstants DepthSide { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x2073)]
        double ProfileCornerRadius { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x2075)]
        double PunchRadius { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x2074)]
        double TaperAngle { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// Both get and set pass the profile as a raw IDispatch pointer; GetProfiles and
        /// SetProfiles carry profiles as an array instead.
        /// </summary>
        [DispId(0x667)]
        object Profile { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.IDispatch)] set; }
        [DispId(0x2077)]
        DimpleFeatureConstants ProfileSide { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x2078)]
        DimpleFeatureConstants MaterialSide { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0xfff9)]
        object AttributeSets { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Takes an attribute-set name as a BSTR and returns a bool; _IDividedPartAuto exposes the
        /// same query as an indexer rather than a method.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        bool get_IsAttributeSetPresent([MarshalAs(UnmanagedType.BStr), In] string Name);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetStyle([MarshalAs(UnmanagedType.Interface), In] SolidEdgeFramework.FaceStyle Style);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        SolidEdgeFramework.FaceStyle GetStyle();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RollToFeature();
        [DispId(0x13b5)]
        SuppressVariable SuppressVariable { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// The array is passed by ref and marshaled both ways as a SAFEARRAY of IDispatch, so the
        /// caller hands in an Array variable and reads back the array together with the NumProfiles
        /// count.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetProfiles(out int NumProfiles, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_DISPATCH)] ref Array Profiles);
        /// <summary>
        /// NumProfiles travels separately from the array, and nothing on the managed side checks it
        /// against the array's length, so keep the two consistent.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetProfiles([In] int NumProfiles, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_DISPATCH)] ref Array Profiles);
        /// <summary>
        /// Uses the same in/out SAFEARRAY pattern as GetProfiles, with the count returned in
        /// NumDimensions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetDimensions(out int NumDimensions, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_DISPATCH)] ref Array Dimensions);
        [DispId(0x13b6)]
        string DisplayName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x13b7)]
        string SystemName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x13b9)]
        string EdgebarName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x13bf)]
        bool Visible { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x13c0)]
        ModelingModeConstants ModelingModeType { [MethodImpl(MethodImplOptions.InternalCall)] get; }
    }
}
