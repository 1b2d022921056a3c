/*
 * Declares a COM-imported, IUnknown-based view of a collection of drawing objects, so calls bind
 * by vtable slot in member declaration order and not by DispId; reordering or inserting members
 * would shift every later slot. Callers can read the owning application, the parent and a count,
 * fetch one object through Item with an index passed as a VARIANT, or walk the collection through
 * GetEnumerator, whose custom marshaler wraps the COM enumerator as a .NET IEnumerator, so a C#
 * foreach over this interface works.
 */
namespace SolidEdgeFrameworkSupport
{
    using System;
    using System.Collections;
    using System.Diagnostics.CodeAnalysis;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using SolidEdgeFramework;
    using SolidEdgeConstants;
    using SolidEdgeFileProperties;
    using SolidEdgePart;
    using SolidEdgeAssembly;
    using SolidEdgeDraft;
    using SolidEdgeFrameworkSupport;

    /// <summary>
    /// Provides access to a collection of drawing objects.
    /// </summary>
    [DefaultMember("Item")]
    [Guid("D2818A20-5881-11CE-956A-08003601DFE5")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport]
    public interface _IDrawingObjectsAuto
    {
        /// <summary>
        /// Returns the application.
        /// </summary>
        [DispId(101)]
        SolidEdgeFramework.Application Application
        {
            // The getter's result is marshaled as an interface pointer and surfaces as the typed
            // Application interface.
            [return:MarshalAs(UnmanagedType.Interface)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Returns the parent.
        /// </summary>
        [DispId(102)]
        object Parent
        {
            // Parent comes back as an IDispatch pointer, typed only as object, so callers must
            // cast or bind late.
            [return:MarshalAs(UnmanagedType.IDispatch)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Returns the number of draft objects.
        /// </summary>
        [DispId(103)]
        int Count
        {
            // Count is a plain 4-byte int with no marshaling attribute.
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Returns the specified object.
        /// </summary>
        [return:MarshalAs(UnmanagedType.IDispatch)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object Item([MarshalAs(UnmanagedType.Struct), In] object Index);
        
        /// <summary>
        /// Returns an enumerator that iterates through the object's collection of drawn objects.
        /// </summary>
        [return:MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler" +
            ", CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d" +
            "50a3a")]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        System.Collections.IEnumerator GetEnumerator();
    }
}
