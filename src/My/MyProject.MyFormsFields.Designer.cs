namespace SeltaLix.My {    
    internal static partial class MyProject {
        internal sealed partial class MyForms {
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public SeltaLix.FrmAbout m_FrmAbout;
            
            [global::System.ThreadStaticAttribute()]
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            private static global::System.Collections.Hashtable m_FormBeingCreated;
            
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public SeltaLix.frmMain m_frmMain;
      
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public SeltaLix.frmNISTRawDataReturn m_frmNISTRawDataReturn;
            
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public SeltaLix.FrmSetLongitude m_FrmSetLongitude;
        }
    }
}
