/*
 * Declares the hidden COM collection interface for features that offset faces: it gives the
 * application, parent and count, enumerates and looks up entries, and adds a new one from a side,
 * a distance and a face array. Because it binds through IUnknown, each member maps to the vtable
 * slot at its position, so the members must keep this order.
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
    [DefaultMember("Item")]
    [Guid("77422F61-DC4A-11D2-BDA5-08003641AB02")]
    [ComImport]
    public interface _IThickensAuto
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

        /// <summary>
        /// The custom marshaler wraps the COM object's IEnumVARIANT as a .NET IEnumerator, so
        /// foreach can walk the collection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        IEnumerator GetEnumerator();

        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        Thicken Item([MarshalAs(UnmanagedType.Struct), In] object Index);

        /// <summary>
        /// The face count is passed separately from Faces, which is marshalled as a SAFEARRAY of
        /// IDispatch; a call on two faces passes 2 and a two-element array.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        Thicken Add([In] FeaturePropertyConstants Side, [In] double offsetDistance, [In] int NumberOfFaces, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_DISPATCH)] ref Array Faces);
    }
}
