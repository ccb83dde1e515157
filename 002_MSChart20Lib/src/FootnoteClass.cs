/*
 * Declares the COM-imported footnote class, whose one declared method, Select, is forwarded to the
 * native object.
 */
namespace MSChart20Lib {
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Class FootnoteClass
    /// </summary>
    [ComImport()]
    [Guid("E9E074E7-BA0A-11D1-B137-0000F8753F5D")]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("_Text")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class FootnoteClass : IVcFootnote, Footnote {
        
        /// <summary>
        /// Unlike the other methods here, it carries PreserveSig, so the runtime keeps its native
        /// signature unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void Select();
    }
}
