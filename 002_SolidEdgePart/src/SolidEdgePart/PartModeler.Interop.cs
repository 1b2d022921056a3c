/*
 * Lets managed code call five native COM interfaces, each imported by GUID and bound by vtable
 * position rather than by name. The two flange-face interfaces work as a pair:
 * `_IMatchFlangeFacesAuto.Add` builds a feature from a face, a plane and an optional offset, and
 * returns it as `MatchFlangeFace`, whose properties read and change those same inputs.
 * `_IMeasureVariableAuto` is read-only apart from `Delete`: it exposes a measured value and up to
 * three geometries. The two mesh interfaces also work as a pair: `_IMeshOwnerAuto` holds the
 * global mesh size and options, creates local controls with `AddMeshControl` and changes them with
 * `EditMeshControl`, while each `_IMeshControlAuto` reads and writes its own sixteen settings. No
 * state is kept on the managed side; every value lives in the native objects behind these
 * interfaces.
 */
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

using System.Collections;
using System.Collections.Generic;

namespace SolidEdgePart
{
    #pragma warning disable 1591

    /// <summary>
    /// The interface is IUnknown-based, so every member maps to a vtable
    /// slot by its position in this declaration, and so does each get or set accessor. Inserting,
    /// removing or reordering anything, even swapping a getter and setter, shifts later slots and
    /// sends calls to the wrong native method. No member is
    /// marked PreserveSig, so a failing HRESULT surfaces as an exception instead of a return code.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.Guid("CEFC09D1-9368-43B7-817E-AC094C15D670")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public interface _IMatchFlangeFaceAuto
    {
        /// <summary>
        /// Comes back as a typed interface, so no cast is needed. Because binding is by slot, the
        /// DispId here is metadata only and does not choose the method that managed code calls.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        SolidEdgeFramework.Application Application
        {
            // InternalCall means the accessor has no managed body; COM interop supplies the call,
            // so no managed logic can be placed here.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Parent is marshalled as a bare IDispatch and arrives as object, so the caller must cast
        /// it; a wrong guess fails at run time, not at compile time.
        /// </summary>
        [System.Runtime.InteropServices.DispId(4)]
        object Parent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            get;
        }

        /// <summary>
        /// Read-write flag whose getter and setter take two consecutive slots, getter first.
        /// </summary>
        [System.Runtime.InteropServices.DispId(5002)]
        bool ShowDimensions
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // [In] marks the assigned value as travelling to the native side only.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// Name travels as a BSTR in both directions; it is the only one of the four name
        /// properties here that can be assigned.
        /// </summary>
        [System.Runtime.InteropServices.DispId(5001)]
        string Name
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Read-only BSTR with no setter, so assigning it is a compile error; the same holds for
        /// SystemName and EdgebarName below.
        /// </summary>
        [System.Runtime.InteropServices.DispId(5046)]
        string DisplayName
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }

        [System.Runtime.InteropServices.DispId(5047)]
        string SystemName
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }

        [System.Runtime.InteropServices.DispId(5049)]
        string EdgebarName
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// C# cannot declare a named property that takes an argument, so Edges is written as an
        /// indexer renamed through IndexerName. C# callers write `feature[type]` and get back an
        /// IDispatch object to cast.
        /// </summary>
        [System.Runtime.CompilerServices.IndexerName("Edges")]
        [System.Runtime.InteropServices.DispId(5011)]
        object this[[System.Runtime.InteropServices.In()] SolidEdgeGeometry.FeatureTopologyQueryTypeConstants EdgeType]
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            get;
        }

        /// <summary>
        /// Faces takes the same argument type as the Edges indexer, and C# allows only one indexer
        /// per parameter list. It is therefore declared as an explicit `get_` method marked
        /// SpecialName and is called as `get_Faces(type)`.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        object get_Faces([System.Runtime.InteropServices.In()] SolidEdgeGeometry.FeatureTopologyQueryTypeConstants FaceType);

        /// <summary>
        /// The ray is given as an origin (Xorigin, Yorigin, Zorigin) followed by a direction (Xdir,
        /// Ydir, Zdir). These are six adjacent doubles, so passing the direction first still
        /// compiles and silently queries a different ray.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        object get_FacesByRay([System.Runtime.InteropServices.In()] double Xorigin, [System.Runtime.InteropServices.In()] double Yorigin, [System.Runtime.InteropServices.In()] double Zorigin, [System.Runtime.InteropServices.In()] double Xdir, [System.Runtime.InteropServices.In()] double Ydir, [System.Runtime.InteropServices.In()] double Zdir);

        /// <summary>
        /// Returns nothing directly; it writes two points through six out doubles in the order x1,
        /// y1, Z1, x2, y2, Z2. All six out variables must be supplied.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Range(out double x1, out double y1, out double Z1, out double x2, out double y2, out double Z2);

        /// <summary>
        /// Same out layout as Range but a separate native call in the next slot. Exchanging the two
        /// declarations would make each name run the other's code.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ExactRange(out double x1, out double y1, out double Z1, out double x2, out double y2, out double Z2);

        /// <summary>
        /// Read-write bool in two slots, getter then setter, like ShowDimensions.
        /// </summary>
        [System.Runtime.InteropServices.DispId(5007)]
        bool Suppress
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// Takes no arguments and returns nothing; a failure reported by the native side arrives as
        /// an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Delete();

        /// <summary>
        /// Returns the status enum directly and an optional description through an out VARIANT
        /// (UnmanagedType.Struct). The description arrives as object, so check its type before
        /// using it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        SolidEdgePart.FeatureStatusConstants get_Status([System.Runtime.InteropServices.Out(), System.Runtime.InteropServices.Optional()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] out object Description);

        /// <summary>
        /// Same signature as get_Status but a distinct slot and a distinct native call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        SolidEdgePart.FeatureStatusConstants GetStatusEx([System.Runtime.InteropServices.Out(), System.Runtime.InteropServices.Optional()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] out object Description);

        /// <summary>
        /// Read-only enum; there is no setter.
        /// </summary>
        [System.Runtime.InteropServices.DispId(8218)]
        SolidEdgePart.FeatureTypeConstants Type
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Returned as untyped IDispatch, so the caller chooses the interface to cast to.
        /// </summary>
        [System.Runtime.InteropServices.DispId(65529)]
        object AttributeSets
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            get;
        }

        /// <summary>
        /// A parameterized read-only property declared as a `get_` method. It takes the set name as
        /// a BSTR and returns a bool. On `_IMeasureVariableAuto` the same test is an indexer
        /// instead, so the call syntax differs between the two.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        bool get_IsAttributeSetPresent([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);

        /// <summary>
        /// TargetFeature is marshalled as IDispatch, so any object compiles here. The bool is
        /// passed by value and marked [In].
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Reorder([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object TargetFeature, [System.Runtime.InteropServices.In()] bool InsertBefore);

        /// <summary>
        /// Takes no arguments and returns nothing; like the other void members, failure surfaces as
        /// an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RollToFeature();

        /// <summary>
        /// Returned as a typed interface, unlike the untyped IDispatch results elsewhere in this
        /// interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(5045)]
        SolidEdgePart.SuppressVariable SuppressVariable
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Holds the same face that `_IMatchFlangeFacesAuto.Add` takes as its first argument. Both
        /// accessors marshal it as IDispatch, so the setter accepts any object at compile time.
        /// </summary>
        [System.Runtime.InteropServices.DispId(21)]
        object FlangeFace
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            set;
        }

        /// <summary>
        /// Holds the plane passed as Add's second argument; it is marshalled as IDispatch in both
        /// directions, like FlangeFace.
        /// </summary>
        [System.Runtime.InteropServices.DispId(22)]
        object TargetPlane
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            set;
        }

        /// <summary>
        /// The name starts in lower case and must be used exactly as declared. DispId 23 comes
        /// before OffsetSide's 24, the reverse of the order in which Add takes these two values.
        /// </summary>
        [System.Runtime.InteropServices.DispId(23)]
        double offsetDistance
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// Typed here as an enum, but Add receives it as an untyped VARIANT, so the compiler checks
        /// the type only when this property is set.
        /// </summary>
        [System.Runtime.InteropServices.DispId(24)]
        SolidEdgePart.FeaturePropertyConstants OffsetSide
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
    }

    /// <summary>
    /// Collection of match-flange-face features. DefaultMember("Item") makes Item the default
    /// member for callers that honour it. There is no managed indexer, so C# code calls
    /// `Item(index)` explicitly.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.Guid("7EE60EEB-67CE-4CB2-8C43-93ED1974216F")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Reflection.DefaultMember("Item")]
    public interface _IMatchFlangeFacesAuto
    {
        /// <summary>
        /// Same slot position and typed return as Application on the feature interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        SolidEdgeFramework.Application Application
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        [System.Runtime.InteropServices.DispId(4)]
        object Parent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            get;
        }

        /// <summary>
        /// Read-only count returned as a 32-bit int.
        /// </summary>
        [System.Runtime.InteropServices.DispId(5)]
        int Count
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// The custom marshaler wraps the native enumerator as a .NET IEnumerator. Because C#
        /// foreach only needs a public GetEnumerator method, foreach works even though the
        /// interface does not inherit IEnumerable. Each element arrives as object and needs a cast.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// Index is passed as a VARIANT, so its runtime type is whatever the caller supplies. The
        /// result is already typed as MatchFlangeFace.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        SolidEdgePart.MatchFlangeFace Item([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index);

        /// <summary>
        /// Builds a feature from FlangeFace and TargetPlane, both passed as IDispatch, and returns
        /// it typed. OffsetSide and offsetDistance are optional VARIANTs in that order; if C# omits
        /// them, Type.Missing is sent so the native side sees a missing argument. Both are object,
        /// so `Add(face, plane, 0.005, side)` compiles even though it puts the distance where the
        /// side belongs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        SolidEdgePart.MatchFlangeFace Add([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object FlangeFace, [System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object TargetPlane, [System.Runtime.InteropServices.In()][System.Runtime.InteropServices.Optional()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object OffsetSide, [System.Runtime.InteropServices.In()][System.Runtime.InteropServices.Optional()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object offsetDistance);
    }

    /// <summary>
    /// IUnknown-based like the others, so slot order again decides which native method each member
    /// calls. Apart from Delete, every member here only reads.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("23DDBA65-3576-4957-8D7E-24FA4ED544E2")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    public interface _IMeasureVariableAuto
    {
        /// <summary>
        /// Same position and typed return as Application elsewhere in this file.
        /// </summary>
        [System.Runtime.InteropServices.DispId(3)]
        SolidEdgeFramework.Application Application
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Returned as IDispatch and needs a cast, as on the other interfaces.
        /// </summary>
        [System.Runtime.InteropServices.DispId(4)]
        object Parent
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            get;
        }

        /// <summary>
        /// Read-only enum with no setter; the measure type cannot be changed through this
        /// interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(100)]
        SolidEdgePart.MeasureVariableTypeConstants MeasureType
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// A separate read-only enum. Nothing here ties it to Value, so read both when a caller
        /// needs them together.
        /// </summary>
        [System.Runtime.InteropServices.DispId(101)]
        SolidEdgePart.MeasureVariableValueConstants ValueType
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// A bare double with no setter and no unit attached. Reading it is the only operation this
        /// interface offers on the value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(102)]
        double Value
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Geom1 and Geom2 come back as IDispatch objects. Geom3 is an optional out VARIANT, so it
        /// can arrive as any type and should be type-checked before casting. C# callers still pass
        /// three out variables.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetGeometries([System.Runtime.InteropServices.Out()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] out object Geom1, [System.Runtime.InteropServices.Out()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] out object Geom2, [System.Runtime.InteropServices.Out()][System.Runtime.InteropServices.Optional()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] out object Geom3);

        /// <summary>
        /// Takes no arguments and returns nothing; a failure arrives as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Delete();

        /// <summary>
        /// Same DispId and untyped IDispatch result as AttributeSets on the flange-face feature.
        /// </summary>
        [System.Runtime.InteropServices.DispId(65529)]
        object AttributeSets
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            get;
        }

        /// <summary>
        /// Here the attribute-set test is an indexer renamed IsAttributeSetPresent, so C# writes
        /// `variable[name]` and gets a bool. On the flange-face feature the same test is the method
        /// `get_IsAttributeSetPresent(name)`.
        /// </summary>
        [System.Runtime.CompilerServices.IndexerName("IsAttributeSetPresent")]
        [System.Runtime.InteropServices.DispId(65532)]
        bool this[[System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name]
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
    }

    /// <summary>
    /// A single local mesh control. It has no Application or Parent members, so Delete occupies its
    /// first slot. All its settings are written and read as one fixed sixteen-value list.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.Guid("F1AB3498-DB3A-41CD-A92A-6CADC045786E")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public interface _IMeshControlAuto
    {
        /// <summary>
        /// Takes no arguments and returns nothing; a failure arrives as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Delete();

        /// <summary>
        /// Sets all sixteen values in one call, and this interface has no way to change a single
        /// one. To edit one value, read all of them with GetMeshControlOptions, change that one,
        /// and write them all back. Some same-typed neighbours, such as iMeshCtrlType and
        /// iMCtrlSizeType, or dMCtrlSize, dMCtrlSizeCustom and dMCtrlTetGRatio, can be swapped
        /// without a compile error. Bool arguments marshal as VARIANT_BOOL by default on COM
        /// interface methods.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetMeshControlOptions([System.Runtime.InteropServices.In()] int iMeshCtrlType, [System.Runtime.InteropServices.In()] int iMCtrlSizeType, [System.Runtime.InteropServices.In()] double dMCtrlSize, [System.Runtime.InteropServices.In()] double dMCtrlSizeCustom, [System.Runtime.InteropServices.In()] double dMCtrlTetGRatio, [System.Runtime.InteropServices.In()] bool bMidSideNodes, [System.Runtime.InteropServices.In()] int iSurfElemType, [System.Runtime.InteropServices.In()] double dMCtrlElemSize, [System.Runtime.InteropServices.In()] bool bUseNumElements, [System.Runtime.InteropServices.In()] int iNumElements, [System.Runtime.InteropServices.In()] bool bUseElemsOnLines, [System.Runtime.InteropServices.In()] int iNumElemsOnLines, [System.Runtime.InteropServices.In()] bool bUseElemsOnClosedE, [System.Runtime.InteropServices.In()] int iNumElemsOnClosedE, [System.Runtime.InteropServices.In()] bool bUseElemsOnOtherE, [System.Runtime.InteropServices.In()] int iNumElemsOnOtherE);

        /// <summary>
        /// Mirrors SetMeshControlOptions position for position: the value read into out slot n can
        /// be passed straight back in slot n. Nothing is returned directly.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetMeshControlOptions([System.Runtime.InteropServices.Out()] out int iMeshCtrlType, [System.Runtime.InteropServices.Out()] out int iMCtrlSizeType, [System.Runtime.InteropServices.Out()] out double dMCtrlSize, [System.Runtime.InteropServices.Out()] out double dMCtrlSizeCustom, [System.Runtime.InteropServices.Out()] out double dMCtrlTetGRatio, [System.Runtime.InteropServices.Out()] out bool bMidSideNodes, [System.Runtime.InteropServices.Out()] out int iSurfElemType, [System.Runtime.InteropServices.Out()] out double dMCtrlElemSize, [System.Runtime.InteropServices.Out()] out bool bUseNumElements, [System.Runtime.InteropServices.Out()] out int iNumElements, [System.Runtime.InteropServices.Out()] out bool bUseElemsOnLines, [System.Runtime.InteropServices.Out()] out int iNumElemsOnLines, [System.Runtime.InteropServices.Out()] out bool bUseElemsOnClosedE, [System.Runtime.InteropServices.Out()] out int iNumElemsOnClosedE, [System.Runtime.InteropServices.Out()] out bool bUseElemsOnOtherE, [System.Runtime.InteropServices.Out()] out int iNumElemsOnOtherE);
    }

    /// <summary>
    /// Owns a mesh's global size, its global options and its local controls. Item looks up an
    /// existing control, AddMeshControl creates one and hands it back through an out parameter, and
    /// EditMeshControl takes such a control back in to change it.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.Guid("DF7DA1B5-01F0-4715-856F-5A35C18882C0")]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    public interface _IMeshOwnerAuto
    {
        /// <summary>
        /// Index is passed as a VARIANT and the result is typed MeshControl. This interface
        /// declares no Count or GetEnumerator, so Item is its only lookup.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        SolidEdgePart.MeshControl Item([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index);

        /// <summary>
        /// Takes the global size as a single double marked [In].
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetMeshSize([System.Runtime.InteropServices.In()] double dMeshSize);

        /// <summary>
        /// Returns the size through an out parameter rather than as a return value, so callers
        /// write `owner.GetMeshSize(out s)`.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetMeshSize([System.Runtime.InteropServices.Out()] out double dMeshSize);

        /// <summary>
        /// arrstudyGeomProxies is marshalled as a SAFEARRAY of VT_DISPATCH, so every element must
        /// be a COM object reachable through IDispatch. Although it is passed by ref, [In] limits
        /// marshalling to the inbound direction. The sixteen option arguments follow in the same
        /// order as SetMeshControlOptions. The new control comes back through the final out
        /// IDispatch ppMeshCtrl, which the caller casts to MeshControl.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddMeshControl([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_DISPATCH)] ref System.Array arrstudyGeomProxies, [System.Runtime.InteropServices.In()] int iMeshCtrlType, [System.Runtime.InteropServices.In()] int iMCtrlSizeType, [System.Runtime.InteropServices.In()] double dMCtrlSize, [System.Runtime.InteropServices.In()] double dMCtrlSizeCustom, [System.Runtime.InteropServices.In()] double dMCtrlTetGRatio, [System.Runtime.InteropServices.In()] bool bMidSideNodes, [System.Runtime.InteropServices.In()] int iSurfElemType, [System.Runtime.InteropServices.In()] double dMCtrlElemSize, [System.Runtime.InteropServices.In()] bool bUseNumElements, [System.Runtime.InteropServices.In()] int iNumElements, [System.Runtime.InteropServices.In()] bool bUseElemsOnLines, [System.Runtime.InteropServices.In()] int iNumElemsOnLines, [System.Runtime.InteropServices.In()] bool bUseElemsOnClosedE, [System.Runtime.InteropServices.In()] int iNumElemsOnClosedE, [System.Runtime.InteropServices.In()] bool bUseElemsOnOtherE, [System.Runtime.InteropServices.In()] int iNumElemsOnOtherE, [System.Runtime.InteropServices.Out()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] out object ppMeshCtrl);

        /// <summary>
        /// Takes the same geometry array and sixteen options as AddMeshControl. Its last parameter
        /// ppMeshCtrl is an [In] IDispatch, not an out parameter, so callers pass in the control
        /// they got from AddMeshControl or Item.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void EditMeshControl([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_DISPATCH)] ref System.Array arrstudyGeomProxies, [System.Runtime.InteropServices.In()] int iMeshCtrlType, [System.Runtime.InteropServices.In()] int iMCtrlSizeType, [System.Runtime.InteropServices.In()] double dMCtrlSize, [System.Runtime.InteropServices.In()] double dMCtrlSizeCustom, [System.Runtime.InteropServices.In()] double dMCtrlTetGRatio, [System.Runtime.InteropServices.In()] bool bMidSideNodes, [System.Runtime.InteropServices.In()] int iSurfElemType, [System.Runtime.InteropServices.In()] double dMCtrlElemSize, [System.Runtime.InteropServices.In()] bool bUseNumElements, [System.Runtime.InteropServices.In()] int iNumElements, [System.Runtime.InteropServices.In()] bool bUseElemsOnLines, [System.Runtime.InteropServices.In()] int iNumElemsOnLines, [System.Runtime.InteropServices.In()] bool bUseElemsOnClosedE, [System.Runtime.InteropServices.In()] int iNumElemsOnClosedE, [System.Runtime.InteropServices.In()] bool bUseElemsOnOtherE, [System.Runtime.InteropServices.In()] int iNumElemsOnOtherE, [System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object ppMeshCtrl);

        /// <summary>
        /// Takes 22 positional arguments. The first twelve form six name-matched bool/value pairs,
        /// such as bUseGrowthFactor with dGrowthFactor at positions 9 and 10. From position 13 that
        /// pattern stops: bools run three in a row at 13 to 15, dMaxAngle is 16th, iQuadEdgeLayers
        /// 19th and dSmoothTo 22nd. Counting positions is the only check, because neighbouring
        /// bools can be swapped without a compile error.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetMeshOptions([System.Runtime.InteropServices.In()] bool bUseMinElemsOnEdge, [System.Runtime.InteropServices.In()] int iMinElemsOnEdge, [System.Runtime.InteropServices.In()] bool bUseMaxAngleTol, [System.Runtime.InteropServices.In()] double dMaxAngleTol, [System.Runtime.InteropServices.In()] bool bUseMaxElemSFeat, [System.Runtime.InteropServices.In()] int iMaxElemSFeat, [System.Runtime.InteropServices.In()] bool bUseMaxSizeSFeat, [System.Runtime.InteropServices.In()] double dMaxSizeSFeat, [System.Runtime.InteropServices.In()] bool bUseGrowthFactor, [System.Runtime.InteropServices.In()] double dGrowthFactor, [System.Runtime.InteropServices.In()] bool bUseRefinementRatio, [System.Runtime.InteropServices.In()] double dRefinementRatio, [System.Runtime.InteropServices.In()] bool bRefineSurfMesh, [System.Runtime.InteropServices.In()] bool bMidNodesOnSurface, [System.Runtime.InteropServices.In()] bool bLimitMidNodeDAngle, [System.Runtime.InteropServices.In()] double dMaxAngle, [System.Runtime.InteropServices.In()] bool bMappedMeshingSurf, [System.Runtime.InteropServices.In()] bool bPostMeshCleanup, [System.Runtime.InteropServices.In()] int iQuadEdgeLayers, [System.Runtime.InteropServices.In()] bool bSmoothingLaplacian, [System.Runtime.InteropServices.In()] int iMaxIterations, [System.Runtime.InteropServices.In()] double dSmoothTo);

        /// <summary>
        /// Mirrors SetMeshOptions slot for slot as out parameters. As with the mesh control,
        /// changing one option means reading all 22, changing one, and passing all 22 back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetMeshOptions([System.Runtime.InteropServices.Out()] out bool bUseMinElemsOnEdge, [System.Runtime.InteropServices.Out()] out int iMinElemsOnEdge, [System.Runtime.InteropServices.Out()] out bool bUseMaxAngleTol, [System.Runtime.InteropServices.Out()] out double dMaxAngleTol, [System.Runtime.InteropServices.Out()] out bool bUseMaxElemSFeat, [System.Runtime.InteropServices.Out()] out int iMaxElemSFeat, [System.Runtime.InteropServices.Out()] out bool bUseMaxSizeSFeat, [System.Runtime.InteropServices.Out()] out double dMaxSizeSFeat, [System.Runtime.InteropServices.Out()] out bool bUseGrowthFactor, [System.Runtime.InteropServices.Out()] out double dGrowthFactor, [System.Runtime.InteropServices.Out()] out bool bUseRefinementRatio, [System.Runtime.InteropServices.Out()] out double dRefinementRatio, [System.Runtime.InteropServices.Out()] out bool bRefineSurfMesh, [System.Runtime.InteropServices.Out()] out bool bMidNodesOnSurface, [System.Runtime.InteropServices.Out()] out bool bLimitMidNodeDAngle, [System.Runtime.InteropServices.Out()] out double dMaxAngle, [System.Runtime.InteropServices.Out()] out bool bMappedMeshingSurf, [System.Runtime.InteropServices.Out()] out bool bPostMeshCleanup, [System.Runtime.InteropServices.Out()] out int iQuadEdgeLayers, [System.Runtime.InteropServices.Out()] out bool bSmoothingLaplacian, [System.Runtime.InteropServices.Out()] out int iMaxIterations, [System.Runtime.InteropServices.Out()] out double dSmoothTo);
    }

    #pragma warning restore 1591
}
