namespace SeltaLix.My {
    
    
    /// <summary>
    /// Provides access to the My.Forms object and contains the class definition for the collection of forms.
    /// </summary>
    internal static partial class MyProject {
        /// <summary>
        /// Contains the instances of all the forms in this project and provides the class definition for the collection.
        /// </summary>
        [global::Microsoft.VisualBasic.MyGroupCollectionAttribute("System.Windows.Forms.Form", "Create__Instance__", "Dispose__Instance__", "My.MyProject.Forms")]
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
        internal partial class MyForms {
            
            [global::System.Diagnostics.DebuggerHidden()]
            public global::SeltaLix.FrmAbout FrmAbout {
                get {
                    this.m_FrmAbout = Create__Instance__<global::SeltaLix.FrmAbout>(this.m_FrmAbout);
                    return this.m_FrmAbout;
                }
                set {
                    if ((value == this.m_FrmAbout)) {
                        return;
                    }
                    if ((value != null)) {
                        throw new global::System.ArgumentException("Property can only be set to Nothing");
                    }
                    this.Dispose__Instance__(ref this.m_FrmAbout);
                }
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            public global::SeltaLix.frmMain frmMain {
                get {
                    this.m_frmMain = Create__Instance__<global::SeltaLix.frmMain>(this.m_frmMain);
                    return this.m_frmMain;
                }
                set {
                    if ((value == this.m_frmMain)) {
                        return;
                    }
                    if ((value != null)) {
                        throw new global::System.ArgumentException("Property can only be set to Nothing");
                    }
                    this.Dispose__Instance__(ref this.m_frmMain);
                }
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            public global::SeltaLix.frmNISTRawDataReturn frmNISTRawDataReturn {
                get {
                    this.m_frmNISTRawDataReturn = Create__Instance__<global::SeltaLix.frmNISTRawDataReturn>(this.m_frmNISTRawDataReturn);
                    return this.m_frmNISTRawDataReturn;
                }
                set {
                    if ((value == this.m_frmNISTRawDataReturn)) {
                        return;
                    }
                    if ((value != null)) {
                        throw new global::System.ArgumentException("Property can only be set to Nothing");
                    }
                    this.Dispose__Instance__(ref this.m_frmNISTRawDataReturn);
                }
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            public global::SeltaLix.FrmSetLongitude FrmSetLongitude {
                get {
                    this.m_FrmSetLongitude = Create__Instance__<global::SeltaLix.FrmSetLongitude>(this.m_FrmSetLongitude);
                    return this.m_FrmSetLongitude;
                }
                set {
                    if ((value == this.m_FrmSetLongitude)) {
                        return;
                    }
                    if ((value != null)) {
                        throw new global::System.ArgumentException("Property can only be set to Nothing");
                    }
                    this.Dispose__Instance__(ref this.m_FrmSetLongitude);
                }
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public MyForms() {
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public override bool Equals(object o) {
                return base.Equals(o);
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public override int GetHashCode() {
                return base.GetHashCode();
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            internal new global::System.Type GetType() {
                return typeof(MyForms);
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public override string ToString() {
                return base.ToString();
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            private static T Create__Instance__<T>(T Instance) where T : global::System.Windows.Forms.Form, new() {
                if (((Instance == null) 
                            || Instance.IsDisposed)) {
                    if ((m_FormBeingCreated != null)) {
                        if (m_FormBeingCreated.ContainsKey(typeof(T))) {
                            throw new global::System.InvalidOperationException(global::Microsoft.VisualBasic.CompilerServices.Utils.GetResourceString("WinForms_RecursiveFormCreate", new string[0]));
                        }
                    }
                    else {
                        m_FormBeingCreated = new global::System.Collections.Hashtable();
                    }
                    m_FormBeingCreated.Add(typeof(T), null);
                    try {
                        return new T();
                    }
                    catch (global::System.Reflection.TargetInvocationException CreationExceptions) when (CreationExceptions.InnerException != null)
                    {
                        throw new global::System.InvalidOperationException(global::Microsoft.VisualBasic.CompilerServices.Utils.GetResourceString("WinForms_SeeInnerException", new string[] {
                                    CreationExceptions.InnerException.Message}), CreationExceptions.InnerException);
                    }
                    finally {
                        m_FormBeingCreated.Remove(typeof(T));
                    }
                }
                else {
                    return Instance;
                }
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            private void Dispose__Instance__<T>(ref T instance) where T : global::System.Windows.Forms.Form {
                instance.Dispose();
                instance = null;
            }
        }
    }
}
