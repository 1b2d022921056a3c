/*
 * Declares the hidden COM collection interface for thin-wall features. It covers the count,
 * enumeration through a marshaler that wraps IEnumVARIANT as IEnumerator, lookup by a VARIANT
 * index, and creation of new features. DefaultMember makes Item the default member for late-bound
 * callers. The IUnknown binding fixes each member's vtable slot by its position.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace SolidEdgePart
{
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Guid("49853078-A403-11CE-818E-0800363A1E02")]
    [DefaultMember("Item")]
    [ComImport]
    public interface _IThinwallsAuto
    {
        [DispId(3)]
        SolidEdgeFramework.Application Application
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(4)]
        object Parent
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        [DispId(5)]
        int Count
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IEnumerator GetEnumerator();

        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        Thinwall Item([MarshalAs(UnmanagedType.Struct), In] object Index);

        /// <summary>
        /// Only the side and the common thickness are required. The four Optional parameters cross
        /// as VARIANTs, so C# callers may leave them out. The count of unique thicknesses is passed
        /// separately from the arrays that hold the thicknesses and their face lists.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        Thinwall Add([In] FeaturePropertyConstants ThicknessSide, [In] double CommonThickness, [MarshalAs(UnmanagedType.Struct), Optional][In] object OpenFaces, [MarshalAs(UnmanagedType.Struct), Optional][In] object NumberOfUniqueThicknesses, [MarshalAs(UnmanagedType.Struct), Optional][In] object UniqueThicknessesArray, [MarshalAs(UnmanagedType.Struct), Optional][In] object UniqueThicknessFaceListArray);
    }
}
