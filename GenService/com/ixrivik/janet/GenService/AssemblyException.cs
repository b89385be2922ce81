namespace com.ixrivik.janet.GenService {
    using System;

    /// <summary>
    /// Exception that is thrown whenever there's a problem accessing information
    /// in an assembly, generally through XML document associated with the assembly
    /// Any exceptions that are thrown are also logged to the Windows Event Log
    /// </summary>
    [Serializable()]
    internal class AssemblyException : Exception {
        public AssemblyException(string msg)
            : base(msg) {
            AssemblyAccess.ReportError(msg);
        }
    }

}
