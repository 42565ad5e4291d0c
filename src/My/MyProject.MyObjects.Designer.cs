namespace SeltaLix.My {
    
    
    [global::Microsoft.VisualBasic.HideModuleNameAttribute()]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    internal static partial class MyProject {
        private static global::SeltaLix.My.MyProject.ThreadSafeObjectProvider<global::SeltaLix.My.MyComputer> m_ComputerObjectProvider = new global::SeltaLix.My.MyProject.ThreadSafeObjectProvider<global::SeltaLix.My.MyComputer>();
        
        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.Computer")]
        internal static global::SeltaLix.My.MyComputer Computer {
            [global::System.Diagnostics.DebuggerHidden()]
            get {
                return m_ComputerObjectProvider.GetInstance;
            }
        }
        
        private static global::SeltaLix.My.MyProject.ThreadSafeObjectProvider<global::SeltaLix.My.MyApplication> m_AppObjectProvider = new global::SeltaLix.My.MyProject.ThreadSafeObjectProvider<global::SeltaLix.My.MyApplication>();

        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.Application")]
        internal static global::SeltaLix.My.MyApplication Application {
            [global::System.Diagnostics.DebuggerHidden()]
            get {
                return m_AppObjectProvider.GetInstance;
            }
        }
        
        private static global::SeltaLix.My.MyProject.ThreadSafeObjectProvider<global::Microsoft.VisualBasic.ApplicationServices.User> m_UserObjectProvider = new global::SeltaLix.My.MyProject.ThreadSafeObjectProvider<global::Microsoft.VisualBasic.ApplicationServices.User>();

        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.User")]
        internal static global::Microsoft.VisualBasic.ApplicationServices.User User {
            [global::System.Diagnostics.DebuggerHidden()]
            get {
                return m_UserObjectProvider.GetInstance;
            }
        }
        
        private static global::SeltaLix.My.MyProject.ThreadSafeObjectProvider<global::SeltaLix.My.MyProject.MyForms> m_MyFormsObjectProvider = new global::SeltaLix.My.MyProject.ThreadSafeObjectProvider<global::SeltaLix.My.MyProject.MyForms>();

        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.Forms")]
        internal static global::SeltaLix.My.MyProject.MyForms Forms {
            [global::System.Diagnostics.DebuggerHidden()]
            get {
                return m_MyFormsObjectProvider.GetInstance;
            }
        }
        
        private static readonly global::SeltaLix.My.MyProject.ThreadSafeObjectProvider<global::SeltaLix.My.MyProject.MyWebServices> m_MyWebServicesObjectProvider = new global::SeltaLix.My.MyProject.ThreadSafeObjectProvider<global::SeltaLix.My.MyProject.MyWebServices>();

        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.WebServices")]
        internal static global::SeltaLix.My.MyProject.MyWebServices WebServices {
            [global::System.Diagnostics.DebuggerHidden()]
            get {
                return m_MyWebServicesObjectProvider.GetInstance;
            }
        }
    }
}
