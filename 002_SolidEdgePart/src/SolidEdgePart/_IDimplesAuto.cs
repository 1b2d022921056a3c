/*
 * Declares the COM collection interface that lists existing dimple features and creates new ones.
 * Count, Item and GetEnumerator read the collection. Add and AddEx build a Dimple from one profile
 * or from an array of profiles, plus a depth, two side options and optional shaping values. Every
 * member forwards straight to the native object.
 */
namespace SolidEdgePart
{
    using SolidEdgeFramework;
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// DefaultMember lets late-bound and VB callers write dimples(i); C# sees no indexer here and
    /// must call Item explicitly.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), Guid("E354BA93-B1C7-11D2-BD80-08003641AB02")]
    [DefaultMember("Item")]
    public interface _IDimplesAuto
    {
        [DispId(3)]
        SolidEdgeFramework.Application Application { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(4)]
        object Parent { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
        [DispId(5)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// The custom marshaler turns the native enumerator into a .NET IEnumerator. Because the
        /// method is named GetEnumerator, C# foreach works on this interface even though it does
        /// not implement IEnumerable.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        IEnumerator GetEnumerator();
        /// <summary>
        /// Index travels as a VARIANT, so the compiler accepts any value; which kinds of key are
        /// accepted is decided on the native side.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        Dimple Item([MarshalAs(UnmanagedType.Struct), In] object Index);
        /// <summary>
        /// Omitted [Optional] arguments reach the application as missing VARIANTs, which leaves
        /// those values to it. Supplied ones are boxed into VARIANTs, and their type is not checked
        /// at compile time.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        Dimple Add([MarshalAs(UnmanagedType.IDispatch), In] object Profile, [In] double Depth, [In] DimpleFeatureConstants ProfileSide, [In] DimpleFeatureConstants DepthSide, [In, Optional, MarshalAs(UnmanagedType.Struct)] object PunchRadius, [In, Optional, MarshalAs(UnmanagedType.Struct)] object DieRadius, [In, Optional, MarshalAs(UnmanagedType.Struct)] object TaperAngle, [In, Optional, MarshalAs(UnmanagedType.Struct)] object MaterialSide, [In, Optional, MarshalAs(UnmanagedType.Struct)] object ProfileCornerRadius, [In, Optional, MarshalAs(UnmanagedType.Struct)] object DimensionType, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Round, [In, Optional, MarshalAs(UnmanagedType.Struct)] object RoundCorners);
        /// <summary>
        /// Works like Add but takes several profiles. NumberOfProfiles is passed separately from
        /// the SAFEARRAY, with no managed check that it matches the array length, and unlike the
        /// Dimple's GetProfiles the array is marshaled inward only.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        Dimple AddEx([In] int NumberOfProfiles, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_DISPATCH), In] ref Array ProfileArray, [In] double Depth, [In] DimpleFeatureConstants ProfileSide, [In] DimpleFeatureConstants DepthSide, [Optional, MarshalAs(UnmanagedType.Struct), In] object PunchRadius, [Optional, MarshalAs(UnmanagedType.Struct), In] object DieRadius, [Optional, MarshalAs(UnmanagedType.Struct), In] object TaperAngle, [Optional, MarshalAs(UnmanagedType.Struct), In] object MaterialSide, [Optional, MarshalAs(UnmanagedType.Struct), In] object ProfileCornerRadius, [Optional, MarshalAs(UnmanagedType.Struct), In] object DimensionType, [In, MarshalAs(UnmanagedType.Struct), Optional] object Round, [Optional, In, MarshalAs(UnmanagedType.Struct)] object RoundCorners);
    }
}
