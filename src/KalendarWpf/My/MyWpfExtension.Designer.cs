namespace KalendarWpf.My {
    using System;

    [global::Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute()]
    [global::Microsoft.VisualBasic.HideModuleNameAttribute()]
    internal sealed class MyWpfExtension {
        
        private static MyProject.ThreadSafeObjectProvider<global::Microsoft.VisualBasic.Devices.Computer> s_Computer = new MyProject.ThreadSafeObjectProvider<global::Microsoft.VisualBasic.Devices.Computer>();
        
        private static MyProject.ThreadSafeObjectProvider<global::Microsoft.VisualBasic.ApplicationServices.User> s_User = new MyProject.ThreadSafeObjectProvider<global::Microsoft.VisualBasic.ApplicationServices.User>();
        
        private static MyProject.ThreadSafeObjectProvider<MyWindows> s_Windows = new MyProject.ThreadSafeObjectProvider<MyWindows>();
        
        private static MyProject.ThreadSafeObjectProvider<global::Microsoft.VisualBasic.Logging.Log> s_Log = new MyProject.ThreadSafeObjectProvider<global::Microsoft.VisualBasic.Logging.Log>();
        
        internal static global::KalendarWpf.Application Application {
            get {
                return ((global::KalendarWpf.Application)(global::System.Windows.Application.Current));
            }
        }
        
        internal static global::Microsoft.VisualBasic.Devices.Computer Computer {
            get {
                return s_Computer.GetInstance;
            }
        }
        
        internal static global::Microsoft.VisualBasic.ApplicationServices.User User {
            get {
                return s_User.GetInstance;
            }
        }

        internal static global::Microsoft.VisualBasic.Logging.Log Log {
            get {
                return s_Log.GetInstance;
            }
        }

        internal static MyWindows Windows {
            [global::System.Diagnostics.DebuggerHidden()]
            get {
                return s_Windows.GetInstance;
            }
        }

        [global::Microsoft.VisualBasic.MyGroupCollectionAttribute("System.Windows.Window", "Create__Instance__", "Dispose__Instance__", "My.MyWpfExtenstionModule.Windows")]
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
        internal sealed class MyWindows {
            
            [global::System.ThreadStatic()]
            private static global::System.Collections.Hashtable s_WindowBeingCreated;

            [global::System.Diagnostics.DebuggerHidden()]
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public MyWindows() {
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            private static T Create__Instance__<T>(T instance)
                where T : global::System.Windows.Window, new() {
                if ((instance is null)) {
                    if ((s_WindowBeingCreated is null)) {
                        s_WindowBeingCreated = new global::System.Collections.Hashtable();
                    }
                    else if (s_WindowBeingCreated.ContainsKey(typeof(T))) {
                        throw new global::System.InvalidOperationException("The window cannot be accessed via My.Windows from the Window constructor." +
                            "");
                    }
                    s_WindowBeingCreated.Add(typeof(T), null);
                    try {
                        return new T();
                    }
                    finally {
                        s_WindowBeingCreated.Remove(typeof(T));
                    }
                }
                else {
                    return instance;
                }
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            private void Dispose__Instance__<T>(ref T instance)
                where T : global::System.Windows.Window {
                instance = null;
            }

            public wpfBrowser wpfBrowser {
                [global::System.Diagnostics.DebuggerHidden()]
                get {
                    m_wpfBrowser = Create__Instance__(m_wpfBrowser);
                    return m_wpfBrowser;
                }
                [global::System.Diagnostics.DebuggerHidden()]
                set {
                    if ((value != m_wpfBrowser)) {
                        if ((value is object)) {
                            throw new global::System.ArgumentException("Property can only be set to Nothing");
                        }
                        Dispose__Instance__(ref m_wpfBrowser);
                    }
                }
            }
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public wpfBrowser m_wpfBrowser;

            public wpfError wpfError {
                [global::System.Diagnostics.DebuggerHidden()]
                get {
                    m_wpfError = Create__Instance__(m_wpfError);
                    return m_wpfError;
                }
                [global::System.Diagnostics.DebuggerHidden()]
                set {
                    if ((value != m_wpfError)) {
                        if ((value is object)) {
                            throw new global::System.ArgumentException("Property can only be set to Nothing");
                        }
                        Dispose__Instance__(ref m_wpfError);
                    }
                }
            }
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public wpfError m_wpfError;

            public WpfMain WpfMain {
                [global::System.Diagnostics.DebuggerHidden()]
                get {
                    m_WpfMain = Create__Instance__(m_WpfMain);
                    return m_WpfMain;
                }
                [global::System.Diagnostics.DebuggerHidden()]
                set {
                    if ((value != m_WpfMain)) {
                        if ((value is object)) {
                            throw new global::System.ArgumentException("Property can only be set to Nothing");
                        }
                        Dispose__Instance__(ref m_WpfMain);
                    }
                }
            }
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public WpfMain m_WpfMain;

            public wpfSetting wpfSetting {
                [global::System.Diagnostics.DebuggerHidden()]
                get {
                    m_wpfSetting = Create__Instance__(m_wpfSetting);
                    return m_wpfSetting;
                }
                [global::System.Diagnostics.DebuggerHidden()]
                set {
                    if ((value != m_wpfSetting)) {
                        if ((value is object)) {
                            throw new global::System.ArgumentException("Property can only be set to Nothing");
                        }
                        Dispose__Instance__(ref m_wpfSetting);
                    }
                }
            }
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public wpfSetting m_wpfSetting;
            
            [global::System.Diagnostics.DebuggerHidden()]
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public override bool Equals(object o) {
                return base.Equals(global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(o));
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public override int GetHashCode() {
                return base.GetHashCode();
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            internal new global::System.Type GetType() {
                return typeof(MyWindows);
            }
            
            [global::System.Diagnostics.DebuggerHidden()]
            [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
            public override string ToString() {
                return base.ToString();
            }
        }
    }
}
