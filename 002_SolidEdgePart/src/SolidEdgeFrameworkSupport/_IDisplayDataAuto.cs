namespace SolidEdgeFrameworkSupport
{
    using System;
    using System.Diagnostics.CodeAnalysis;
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
    /// Provides display data feature information.
    /// </summary>
    [Guid("64B50358-A599-4974-B363-F615A35DDE40")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport]
    public interface _IDisplayDataAuto
    {
        #region Methods

        /// <summary>
        /// Returns the number of lines in the display data.
        /// </summary>
        [return:MarshalAs(UnmanagedType.I4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetLineCount();
        
        /// <summary>
        /// Returns the line at the specified index.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetLineAtIndex([MarshalAs(UnmanagedType.I4), In] int Index, [MarshalAs(UnmanagedType.R8), Out] out double StartX, [MarshalAs(UnmanagedType.R8), Out] out double StartY, [MarshalAs(UnmanagedType.R8), Out] out double StartZ, [MarshalAs(UnmanagedType.R8), Out] out double EndX, [MarshalAs(UnmanagedType.R8), Out] out double EndY, [MarshalAs(UnmanagedType.R8), Out] out double EndZ);
        
        /// <summary>
        /// Returns the number of arcs in the display data.
        /// </summary>
        [return:MarshalAs(UnmanagedType.I4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetArcCount();
        
        /// <summary>
        /// Returns the arc at the specified index.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetArcAtIndex([MarshalAs(UnmanagedType.I4), In] int Index, [MarshalAs(UnmanagedType.R8)] out double StartX, [MarshalAs(UnmanagedType.R8)] out double StartY, [MarshalAs(UnmanagedType.R8)] out double StartZ, [MarshalAs(UnmanagedType.R8)] out double MidX, [MarshalAs(UnmanagedType.R8)] out double MidY, [MarshalAs(UnmanagedType.R8)] out double MidZ, [MarshalAs(UnmanagedType.R8)] out double EndX, [MarshalAs(UnmanagedType.R8)] out double EndY, [MarshalAs(UnmanagedType.R8)] out double EndZ);
        
        /// <summary>
        /// Returns the number of terminators in the display data.
        /// </summary>
        [return:MarshalAs(UnmanagedType.I4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetTerminatorCount();
        
        /// <summary>
        /// Returns the terminator at the specified index.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetTerminatorAtIndex([MarshalAs(UnmanagedType.I4), In] int Index, out DimTermTypeConstants TermType, out bool IsFilled, [MarshalAs(UnmanagedType.R8)] out double OriginX, [MarshalAs(UnmanagedType.R8)] out double OriginY, [MarshalAs(UnmanagedType.R8)] out double OriginZ, [MarshalAs(UnmanagedType.R8)] out double Point1X, [MarshalAs(UnmanagedType.R8)] out double Point1Y, [MarshalAs(UnmanagedType.R8)] out double Point1Z, [MarshalAs(UnmanagedType.R8)] out double Point2X, [MarshalAs(UnmanagedType.R8)] out double Point2Y, [MarshalAs(UnmanagedType.R8)] out double Point2Z, [MarshalAs(UnmanagedType.R8)] out double Radius);
        
        /// <summary>
        /// Returns the number of text strings in the display data.
        /// </summary>
        [return:MarshalAs(UnmanagedType.I4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetTextCount();
        
        /// <summary>
        /// Returns the text string at the specified index.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetTextAtIndex([MarshalAs(UnmanagedType.I4), In] int Index, [MarshalAs(UnmanagedType.BStr)] out string TextString, [MarshalAs(UnmanagedType.R8)] out double OriginX, [MarshalAs(UnmanagedType.R8)] out double OriginY, [MarshalAs(UnmanagedType.R8)] out double OriginZ, [MarshalAs(UnmanagedType.R8)] out double X_DirX, [MarshalAs(UnmanagedType.R8)] out double X_DirY, [MarshalAs(UnmanagedType.R8)] out double X_DirZ, [MarshalAs(UnmanagedType.R8)] out double Z_DirX, [MarshalAs(UnmanagedType.R8)] out double Z_DirY, [MarshalAs(UnmanagedType.R8)] out double Z_DirZ);
        
        /// <summary>
        /// Returns the text string and font info at the specified text index.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetTextAndFontAtIndex([MarshalAs(UnmanagedType.I4), In] int Index, [MarshalAs(UnmanagedType.BStr)] out string TextString, [MarshalAs(UnmanagedType.BStr)] out string FontName, [MarshalAs(UnmanagedType.R8)] out double OriginX, [MarshalAs(UnmanagedType.R8)] out double OriginY, [MarshalAs(UnmanagedType.R8)] out double OriginZ, [MarshalAs(UnmanagedType.R8)] out double X_DirX, [MarshalAs(UnmanagedType.R8)] out double X_DirY, [MarshalAs(UnmanagedType.R8)] out double X_DirZ, [MarshalAs(UnmanagedType.R8)] out double Z_DirX, [MarshalAs(UnmanagedType.R8)] out double Z_DirY, [MarshalAs(UnmanagedType.R8)] out double Z_DirZ);
        
        /// <summary>
        /// Returns the number of ellipses in the display data.
        /// </summary>
        [return:MarshalAs(UnmanagedType.I4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetEllipseCount();
        
        /// <summary>
        /// Returns the ellipse at the specified index.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetEllipseAtIndex([MarshalAs(UnmanagedType.I4), In] int Index, [MarshalAs(UnmanagedType.R8)] out double CenterX, [MarshalAs(UnmanagedType.R8)] out double CenterY, [MarshalAs(UnmanagedType.R8)] out double CenterZ, [MarshalAs(UnmanagedType.R8)] out double MajorX, [MarshalAs(UnmanagedType.R8)] out double MajorY, [MarshalAs(UnmanagedType.R8)] out double MajorZ, [MarshalAs(UnmanagedType.R8)] out double MinorX, [MarshalAs(UnmanagedType.R8)] out double MinorY, [MarshalAs(UnmanagedType.R8)] out double MinorZ);
        
        /// <summary>
        /// Returns the number of linestrings in the display data.
        /// </summary>
        [return:MarshalAs(UnmanagedType.I4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetLinestringCount();
        
        /// <summary>
        /// Returns the size of the linestring at the specified index.
        /// </summary>
        [return:MarshalAs(UnmanagedType.I4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetLinestringSizeAtIndex([MarshalAs(UnmanagedType.I4), In] int Index);
        
        /// <summary>
        /// Gets the linestring (buffered points) at the specified index.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetLinestringAtIndex([MarshalAs(UnmanagedType.I4), In] int Index, [MarshalAs(UnmanagedType.I4), Out] out int nLinestrSize, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8), Out, In] ref Array Vertices);

        #endregion
    }
}
