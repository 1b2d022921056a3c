/*
 * Declares the COM interface for one divided-part definition, through which a caller sets the
 * cutting surface, cut direction and document name and reads back its order, status and type.
 * Calls pass straight through to the native object, with the surface sent as an IDispatch pointer
 * and the name as a BSTR.
 */
namespace SolidEdgePart
{
    using SolidEdgeFramework;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden), Guid("EAFED810-A76E-11D3-A3F3-0004AC969A5D"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface _IDividedPartAuto
    {
        [DispId(3)]
        SolidEdgeFramework.Application Application { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(4)]
        object Parent { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
        [DispId(0x19)]
        DividedPartCutDirectionConstants CutDirection { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// Any object reference compiles here; it is marshaled as IDispatch, and whether it is a
        /// usable surface is judged by the application.
        /// </summary>
        [DispId(0x1a)]
        object CuttingSurface { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.IDispatch)] set; }
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Delete();
        [DispId(0x1c)]
        int Order { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Populate();
        /// <summary>
        /// Decimal 30 equals 0x1e, so this DispId fits the hex sequence of its neighbours.
        /// </summary>
        [DispId(30)]
        DividedPartStatusConstants Status { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x1f)]
        string DocumentName { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr), In] set; }
        [DispId(0x20)]
        ObjectType Type { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0xfff9)]
        object AttributeSets { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
        /// <summary>
        /// In C# this query appears as part[name] returning bool, and in metadata it is named
        /// IsAttributeSetPresent; _IDimpleAuto exposes the same query as a
        /// get_IsAttributeSetPresent method instead.
        /// </summary>
        [IndexerName("IsAttributeSetPresent"), DispId(0xfffc)]
        bool this[[MarshalAs(UnmanagedType.BStr), In] string Name] { [MethodImpl(MethodImplOptions.InternalCall)] get; }
    }
}
