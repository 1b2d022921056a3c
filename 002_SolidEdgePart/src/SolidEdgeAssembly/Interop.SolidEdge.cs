/*
 * Declares three COM-imported interfaces through which managed code calls into the host
 * application: one for a single placed virtual-component occurrence, one for the collection that
 * enumerates and creates those occurrences, and one for a wire conductor. None of them has a
 * managed body. The runtime reaches each one by QueryInterface on its GUID when a runtime-callable
 * wrapper is cast to it, and every call goes through the native vtable. The collection's Item, Add
 * and AddAsPreDefined hand back VirtualComponentOccurrence objects, and an occurrence links to its
 * VirtualComponent, so a caller can move between these objects without late binding. The wire
 * interface pairs readers with writers of matching shape (GetPaths with Edit, GetAdders with
 * SetAdders, the conductor getters with Remove), so values can be read, changed and sent back.
 */
namespace SolidEdgeAssembly {
	using System.Runtime.InteropServices;
	using System;
	
	
	/// <summary>
	/// The interface derives from IUnknown, so each call binds to a vtable slot by its position in
	/// the declaration, and the DispId values play no part in these calls. Members with no DispId,
	/// such as Delete, still take a slot. Reordering, inserting or removing any member shifts every
	/// later slot and sends calls to the wrong native method. FHidden only hides the interface from
	/// type-library browsers.
	/// </summary>
	[System.Runtime.InteropServices.GuidAttribute("767EA5EF-E357-43BC-B7F8-CC0B933D31D5")]
	[System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
	[System.Runtime.InteropServices.ComImportAttribute()]
	public interface _IVirtualComponentOccurrenceAuto {
		
		/// <summary>
		/// Returned as a native interface pointer and wrapped in a runtime-callable wrapper. No
		/// PreserveSig is set, so a failing HRESULT from this getter, or from any member below, is
		/// thrown as a COMException instead of being returned.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(1)]
		SolidEdgeFramework.Application Application {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
             get ;
		}
		
		/// <summary>
		/// Marshaled as a bare IDispatch and typed object, so the declaration does not fix the
		/// parent's concrete type; the caller must cast it to the interface they expect, and that
		/// cast does a QueryInterface that can fail.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(2)]
		object Parent {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
             get ;
		}
		
		/// <summary>
		/// Like Parent, this comes back as an IDispatch typed object, and it must be cast before
		/// its members can be called early-bound.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(65529)]
		object AttributeSets {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
             get ;
		}
		
		/// <summary>
		/// C# callers use this read-only indexer as occurrence[name]. IndexerName makes the
		/// accessor appear as IsAttributeSetPresent to VB and reflection callers. The name crosses
		/// as a BSTR, and the result is converted to a managed bool.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(65532)]
		[System.Runtime.CompilerServices.IndexerName("IsAttributeSetPresent")]
		bool this[[System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
         string Name] {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
		}
		
		/// <summary>
		/// The enum comes from the framework namespace and crosses as its underlying integer. The
		/// wire interface has its own Type with a different enum, so the two are not
		/// interchangeable.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(3)]
		SolidEdgeFramework.ObjectType Type {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
		}
		
		/// <summary>
		/// Takes no arguments and returns nothing. The only sign of failure is the exception raised
		/// from a failing HRESULT.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Delete() ;
		
		/// <summary>
		/// Read-only on the occurrence, while the wire's Name also has a setter. The marshaler
		/// copies the returned BSTR into a managed string and frees the native one.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(5)]
		string Name {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
             get ;
		}
		
		/// <summary>
		/// Gives the component this occurrence belongs to, as an early-bound interface. MoveTo
		/// takes the same type.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(6)]
		VirtualComponent VirtualComponent {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
             get ;
		}
		
		/// <summary>
		/// The target component is passed in as an interface pointer of the same type that the
		/// VirtualComponent property returns.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MoveTo([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
         VirtualComponent VirtualComponent) ;
		
		[System.Runtime.InteropServices.DispIdAttribute(10)]
		bool IsPositioned {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
		}
		
		/// <summary>
		/// The method and its first out parameter share the name IsMaster. The second result comes
		/// back as a VARIANT surfaced as object, so the caller has to test and cast it before use.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void IsMaster(out bool IsMaster, [System.Runtime.InteropServices.OptionalAttribute()]
		[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
		out object ppMasterOccurrence) ;
		
		[System.Runtime.InteropServices.DispIdAttribute(8)]
		bool IsPreDefined {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
		}
		
		/// <summary>
		/// The status comes back as an out VARIANT typed object, not as the typed enum that the
		/// collection's Add returns, so the caller must convert or unbox it. ReplaceAll goes across
		/// as a plain bool.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void ReplaceComponent([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
         string FileName, [System.Runtime.InteropServices.InAttribute()]
         bool ReplaceAll, [System.Runtime.InteropServices.OptionalAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
         out object ComponentStatusConstants) ;
		
		/// <summary>
		/// pProfile goes across as a raw IDispatch. Angle is an optional in VARIANT: when a C#
		/// caller leaves it out, Type.Missing is sent in its place. As in ReplaceComponent, the
		/// status returns through an out VARIANT.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void PositionComponent([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
         object pProfile, [System.Runtime.InteropServices.InAttribute()]
         double x, [System.Runtime.InteropServices.InAttribute()]
         double y, [System.Runtime.InteropServices.InAttribute()]
         [System.Runtime.InteropServices.OptionalAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
         object Angle, [System.Runtime.InteropServices.OptionalAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
         out object ComponentStatusConstants) ;
		
		/// <summary>
		/// Pairs with GetViewDefinition, which gives back the same two values in the same order.
		/// SketchName is an optional VARIANT here and an out VARIANT there.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetViewDefinition([System.Runtime.InteropServices.InAttribute()]
         VirtualComponentPublishConstants PublishOn, [System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.OptionalAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
         object SketchName) ;
		
		/// <summary>
		/// Returns the publish setting as a typed enum but the sketch name as an out object, which
		/// the caller converts before reading it as text.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetViewDefinition(out VirtualComponentPublishConstants PublishOn, [System.Runtime.InteropServices.OptionalAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
         out object SketchName) ;
		
		/// <summary>
		/// Pairs with GetOrigin. The two doubles go across unchanged, and this declaration fixes no
		/// unit or coordinate frame.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetOrigin([System.Runtime.InteropServices.InAttribute()]
         double x, [System.Runtime.InteropServices.InAttribute()]
         double y) ;
		
		/// <summary>
		/// Returns the same x and y pair that SetOrigin takes, through out parameters.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetOrigin(out double x, out double y) ;
		
		/// <summary>
		/// Takes two objects, each as IDispatch with its own keypoint type, in the order object,
		/// type, object, type. GetOriginByKeypoints returns the four values in that same order.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetOriginByKeypoints([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
         object Object1, [System.Runtime.InteropServices.InAttribute()]
         SolidEdgeFramework.KeyPointType KeyPointTypeConstant1, [System.Runtime.InteropServices.InAttribute()]
         [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
         object Object2, [System.Runtime.InteropServices.InAttribute()]
         SolidEdgeFramework.KeyPointType KeyPointTypeConstant2) ;
		
		/// <summary>
		/// Both objects come back as IDispatch typed object and need a cast before use. The
		/// keypoint types come back as typed enums.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetOriginByKeypoints([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        out object Object1, out SolidEdgeFramework.KeyPointType KeyPointTypeConstant1, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        out object Object2, out SolidEdgeFramework.KeyPointType KeyPointTypeConstant2) ;
		
		/// <summary>
		/// The only read/write property on this interface. PositionComponent also takes an angle,
		/// but as an optional VARIANT, not as a typed double.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(19)]
		double Angle {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			 set ;
		}
		
		/// <summary>
		/// Show and Hide have counterparts ShowAll and HideAll. Visibility is read back through the
		/// IsVisible method below, not through a property.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Show() ;
		
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void ShowAll() ;
		
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Hide() ;
		
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void HideAll() ;
		
		/// <summary>
		/// Declared as a method, so callers write IsVisible() with parentheses. The wire interface
		/// instead exposes visibility as a Visible property.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		bool IsVisible() ;
	}
	
	/// <summary>
	/// DefaultMember makes Item the default member for late-bound and VB callers. C# sees no
	/// indexer here and has to call Item(index) explicitly.
	/// </summary>
	[System.Reflection.DefaultMemberAttribute("Item")]
	[System.Runtime.InteropServices.GuidAttribute("441054DD-FFCD-4926-9750-FD5597828E6B")]
	[System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
	[System.Runtime.InteropServices.ComImportAttribute()]
	public interface _IVirtualComponentOccurrencesAuto {
		
		[System.Runtime.InteropServices.DispIdAttribute(1)]
		SolidEdgeFramework.Application Application {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
             get ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(2)]
		object Parent {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
             get ;
		}
		
		/// <summary>
		/// Index is marshaled as a VARIANT and typed object. The kinds of key it accepts are
		/// decided on the native side; a key it rejects surfaces as a COMException.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        VirtualComponentOccurrence Item([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object Index) ;
		
		/// <summary>
		/// The custom marshaler wraps the native IEnumVARIANT in a managed IEnumerator. Because C#
		/// foreach works with any type that has a public GetEnumerator, a variable of this
		/// interface type can be iterated directly. Each item arrives as object and must be cast.
		/// FRestricted and FHidden only hide the method from browsers.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator() ;
		
		/// <summary>
		/// Read through a vtable call each time it is accessed. Nothing here caches it, so it
		/// reflects the native collection at the moment of the call.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(3)]
		int Count {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
		}
		
		/// <summary>
		/// Creates an occurrence from a component name and type and returns it early-bound. The
		/// status comes back as a typed enum through an out parameter, so the call must supply a
		/// variable even when the status is not needed.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        VirtualComponentOccurrence Add([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
         string VirtualComponentName, [System.Runtime.InteropServices.InAttribute()]
         VirtualComponentTypeConstants VirtualComponentType, out VirtualComponentStatusConstants ComponentStatusConstants) ;
		
		/// <summary>
		/// Takes a file name instead of a component name and type. It returns the same occurrence
		/// type and reports status in the same typed enum as Add.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        VirtualComponentOccurrence AddAsPreDefined([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
         string FileName, out VirtualComponentStatusConstants ComponentStatusConstants) ;
	}
	
	/// <summary>
	/// IUnknown-based like the other two interfaces, so its DispIds, which start at 3 here and not
	/// at 1, have no effect on which native method a call reaches; only declaration order does.
	/// </summary>
	[System.Runtime.InteropServices.GuidAttribute("61DC3311-8170-4102-B0F6-CBCC43C21FCC")]
	[System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
	[System.Runtime.InteropServices.ComImportAttribute()]
	public interface _IWireAuto {
		
		[System.Runtime.InteropServices.DispIdAttribute(3)]
		SolidEdgeFramework.Application Application {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
             get ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(4)]
		object Parent {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
             get ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(65529)]
		object AttributeSets {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
             get ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(65532)]
		[System.Runtime.CompilerServices.IndexerName("IsAttributeSetPresent")]
		bool this[[System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
         string Name] {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
		}
		
		/// <summary>
		/// A read/write property, unlike the occurrence's Show, Hide and IsVisible methods. Setting
		/// it sends a plain bool across.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(16394)]
		bool Visible {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			 set ;
		}
		
		/// <summary>
		/// Returns the count through an out int and both arrays through ref. The marshaler converts
		/// each returned SAFEARRAY into a new managed array and assigns it to the caller's
		/// variable: path objects as IDispatch, directions as VT_BOOL converted to bool. Edit takes
		/// the same count, path array and direction array, so a caller can adjust the arrays
		/// returned here and pass them to Edit.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetPaths(out int NumberOfPaths, [System.Runtime.InteropServices.InAttribute()]
		[System.Runtime.InteropServices.OutAttribute()]
		[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_DISPATCH)]
		ref System.Array PathArray, [System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.OutAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BOOL)]
         ref System.Array PathDirectionArray) ;
		
		/// <summary>
		/// Same count and array shape as GetPaths, but with no direction array, so its output
		/// cannot be passed to Edit as it stands.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetAllPaths(out int NumberOfPaths, [System.Runtime.InteropServices.InAttribute()]
		[System.Runtime.InteropServices.OutAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_DISPATCH)]
        ref System.Array PathArray) ;
		
		/// <summary>
		/// Returns a count and an IDispatch SAFEARRAY, the same pair of arguments that Remove
		/// takes.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetOuterConductors(out int NumberOfConductors, [System.Runtime.InteropServices.InAttribute()]
		[System.Runtime.InteropServices.OutAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_DISPATCH)]
        ref System.Array ConductorArray) ;
		
		/// <summary>
		/// Same shape as GetOuterConductors. The two differ only in which native method fills the
		/// array.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetTopMostConductors(out int NumberOfConductors, [System.Runtime.InteropServices.InAttribute()]
		[System.Runtime.InteropServices.OutAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_DISPATCH)]
        ref System.Array ConductorArray) ;
		
		/// <summary>
		/// Six doubles come back through out parameters, the start point's x, y and z first and
		/// then the end point's, so the order of the arguments at the call site matters.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetEndPoints(out double dStartX, out double dStartY, out double dStartZ, out double dEndX, out double dEndY, out double dEndZ) ;
		
		/// <summary>
		/// The array is passed by ref but carries only InAttribute, so any change the native side
		/// makes to it is not copied back to the caller. The count is passed apart from the array.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Remove([System.Runtime.InteropServices.InAttribute()]
         int NumberOfConductors, [System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_DISPATCH)]
        ref System.Array ConductorArray) ;
		
		/// <summary>
		/// The same failure rule applies as for every member: a failing HRESULT surfaces as a
		/// COMException.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Delete() ;
		
		/// <summary>
		/// A bool that can be read and written. It lives apart from the four values set through
		/// SetAdders, and this declaration does not show how the two interact.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(113)]
		bool UseGlobalAdders {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			 set ;
		}
		
		/// <summary>
		/// Gives the slack, pure, hole-diameter and bundle-diameter adders, in that order.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetAdders(out double dSlackAdder, out double dPureAdder, out double dHoleDiameterAdder, out double dBundleDiameterAdder) ;
		
		/// <summary>
		/// There is no form that sets a single adder. To change one, first read all four with
		/// GetAdders, then pass them back here in the same order with only that one changed.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetAdders([System.Runtime.InteropServices.InAttribute()]
         double dSlackAdder, [System.Runtime.InteropServices.InAttribute()]
         double dPureAdder, [System.Runtime.InteropServices.InAttribute()]
         double dHoleDiameterAdder, [System.Runtime.InteropServices.InAttribute()]
         double dBundleDiameterAdder) ;
		
		/// <summary>
		/// Read-only here, as are CutLength and Mass. The wire interface offers no setter for any
		/// of the three.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(116)]
		double TrueLength {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(117)]
		double CutLength {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(118)]
		double Mass {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
		}
		
		/// <summary>
		/// Returned as an early-bound interface pointer, not as IDispatch, so no cast is needed.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(119)]
		AssemblyProperty AssemblyProperty {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
             get ;
		}
		
		/// <summary>
		/// Uses HarnessTypeConstants, not the framework ObjectType that the occurrence's Type
		/// returns.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(128)]
		HarnessTypeConstants Type {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(120)]
		string Name {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			 set ;
		}
		
		/// <summary>
		/// Crosses as a plain int. This declaration fixes no packing of colour channels.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(121)]
		int Color {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			 set ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(122)]
		string Description {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			 set ;
		}
		
		/// <summary>
		/// OuterDiameter and Diameter are separate read/write doubles with their own DispIds.
		/// Setting one here does not set the other in managed code.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(125)]
		double OuterDiameter {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			 set ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(126)]
		string PartNumber {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			 set ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(130)]
		double LinearDensity {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			 set ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(131)]
		double MinimumBendRadius {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			 set ;
		}
		
		/// <summary>
		/// Takes no arguments. DeletePhysicalConductor is its counterpart, and failure is reported
		/// only as an exception.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void CreatePhysicalConductor() ;
		
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void DeletePhysicalConductor() ;
		
		[System.Runtime.InteropServices.DispIdAttribute(123)]
		double Diameter {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			 set ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(124)]
		string Gage {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			 set ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(137)]
		string MaterialType {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			 set ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(129)]
		string Material {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			 set ;
		}
		
		/// <summary>
		/// The from and to terminal and component names are four separate read/write BSTR
		/// properties. Each one is set with its own vtable call.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(132)]
		string FromTerminalName {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			 set ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(133)]
		string ToTerminalName {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			 set ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(134)]
		string FromComponentName {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			 set ;
		}
		
		[System.Runtime.InteropServices.DispIdAttribute(135)]
		string ToComponentName {
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
             get ;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			 set ;
		}
		
		/// <summary>
		/// Takes the same count, path array and direction array that GetPaths returns. Both arrays
		/// are passed by ref but marked only InAttribute, so nothing the native side does to them
		/// is copied back to the caller.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Edit([System.Runtime.InteropServices.InAttribute()]
         int NumberOfPaths, [System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_DISPATCH)]
        ref System.Array PathArray, [System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BOOL)]
         ref System.Array PathDirectionArray) ;
	}
}
