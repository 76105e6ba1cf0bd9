Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.10.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property


        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("CDRM")> _
        Public Property am_actions() As String
            Get
                Return CType(Me("am_actions"), String)
            End Get
            Set
                Me("am_actions") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property am_enable_monitor() As Boolean
            Get
                Return CType(Me("am_enable_monitor"), Boolean)
            End Get
            Set
                Me("am_enable_monitor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property am_exclude_ext() As String
            Get
                Return CType(Me("am_exclude_ext"), String)
            End Get
            Set
                Me("am_exclude_ext") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property am_exclude_res() As String
            Get
                Return CType(Me("am_exclude_res"), String)
            End Get
            Set
                Me("am_exclude_res") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property am_keep_days() As Integer
            Get
                Return CType(Me("am_keep_days"), Integer)
            End Get
            Set
                Me("am_keep_days") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("120")> _
        Public Property am_refresh() As Integer
            Get
                Return CType(Me("am_refresh"), Integer)
            End Get
            Set
                Me("am_refresh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("A")> _
        Public Property am_resources() As String
            Get
                Return CType(Me("am_resources"), String)
            End Get
            Set
                Me("am_resources") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("A")> _
        Public Property am_types() As String
            Get
                Return CType(Me("am_types"), String)
            End Get
            Set
                Me("am_types") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property autorun() As Boolean
            Get
                Return CType(Me("autorun"), Boolean)
            End Get
            Set
                Me("autorun") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("16")> _
        Public Property basesize() As Integer
            Get
                Return CType(Me("basesize"), Integer)
            End Get
            Set
                Me("basesize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("FS")> _
        Public Property bo_output_fields() As String
            Get
                Return CType(Me("bo_output_fields"), String)
            End Get
            Set
                Me("bo_output_fields") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property bo_output_file() As String
            Get
                Return CType(Me("bo_output_file"), String)
            End Get
            Set
                Me("bo_output_file") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property bo_output_header() As Boolean
            Get
                Return CType(Me("bo_output_header"), Boolean)
            End Get
            Set
                Me("bo_output_header") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("S")> _
        Public Property bo_output_mode() As String
            Get
                Return CType(Me("bo_output_mode"), String)
            End Get
            Set
                Me("bo_output_mode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property bo_output_precision() As Integer
            Get
                Return CType(Me("bo_output_precision"), Integer)
            End Get
            Set
                Me("bo_output_precision") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("S")> _
        Public Property bo_output_unit() As String
            Get
                Return CType(Me("bo_output_unit"), String)
            End Get
            Set
                Me("bo_output_unit") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("|Default:*_##:1:NO|")> _
        Public ReadOnly Property bo_preset_renamers() As String
            Get
                Return CType(Me("bo_preset_renamers"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property bo_rename_temps() As String
            Get
                Return CType(Me("bo_rename_temps"), String)
            End Get
            Set
                Me("bo_rename_temps") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("L")> _
        Public Property created() As String
            Get
                Return CType(Me("created"), String)
            End Get
            Set
                Me("created") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cust_theme() As String
            Get
                Return CType(Me("cust_theme"), String)
            End Get
            Set
                Me("cust_theme") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute(".exe.msi.dll.bat.cmd.com.")> _
        Public ReadOnly Property d2f_apps() As String
            Get
                Return CType(Me("d2f_apps"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property d2f_last_loc() As String
            Get
                Return CType(Me("d2f_last_loc"), String)
            End Get
            Set
                Me("d2f_last_loc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property exclude() As String
            Get
                Return CType(Me("exclude"), String)
            End Get
            Set
                Me("exclude") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property excluded_types() As String
            Get
                Return CType(Me("excluded_types"), String)
            End Get
            Set
                Me("excluded_types") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property fs_cd() As Boolean
            Get
                Return CType(Me("fs_cd"), Boolean)
            End Get
            Set
                Me("fs_cd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property fs_net() As Boolean
            Get
                Return CType(Me("fs_net"), Boolean)
            End Get
            Set
                Me("fs_net") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("~")> _
        Public Property fs_separator() As String
            Get
                Return CType(Me("fs_separator"), String)
            End Get
            Set
                Me("fs_separator") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property full() As Boolean
            Get
                Return CType(Me("full"), Boolean)
            End Get
            Set
                Me("full") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property hidden() As Boolean
            Get
                Return CType(Me("hidden"), Boolean)
            End Get
            Set
                Me("hidden") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property keepempty() As Boolean
            Get
                Return CType(Me("keepempty"), Boolean)
            End Get
            Set
                Me("keepempty") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property key() As String
            Get
                Return CType(Me("key"), String)
            End Get
            Set
                Me("key") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("en")> _
        Public Property lang() As String
            Get
                Return CType(Me("lang"), String)
            End Get
            Set
                Me("lang") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property last_module() As String
            Get
                Return CType(Me("last_module"), String)
            End Get
            Set
                Me("last_module") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("S")> _
        Public Property name() As String
            Get
                Return CType(Me("name"), String)
            End Get
            Set
                Me("name") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property opt_am_excluded_last_loc() As String
            Get
                Return CType(Me("opt_am_excluded_last_loc"), String)
            End Get
            Set
                Me("opt_am_excluded_last_loc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property opt_am_moni_last_loc() As String
            Get
                Return CType(Me("opt_am_moni_last_loc"), String)
            End Get
            Set
                Me("opt_am_moni_last_loc") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute(".mp3.wav.wma.aac.flac.ogg.m4a.ape.mid.")> _
        Public ReadOnly Property p_audio() As String
            Get
                Return CType(Me("p_audio"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute(".zip.rar.7z.gz.tar.bz2.cab.iso.")> _
        Public ReadOnly Property p_comed() As String
            Get
                Return CType(Me("p_comed"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute(".doc.docx.xls.xlsx.ppt.pptx.pdf.txt.rtf.odt.ods.odp.wps.")> _
        Public ReadOnly Property p_docs() As String
            Get
                Return CType(Me("p_docs"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute(".jpg.jpeg.png.gif.bmp.tif.tiff.ico.psd.webp.")> _
        Public ReadOnly Property p_images() As String
            Get
                Return CType(Me("p_images"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute(".avi.mp4.mkv.wmv.mov.mpg.mpeg.flv.rmvb.rm.3gp.webm.m4v.")> _
        Public ReadOnly Property p_videos() As String
            Get
                Return CType(Me("p_videos"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("S")> _
        Public Property path() As String
            Get
                Return CType(Me("path"), String)
            End Get
            Set
                Me("path") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property play_sound() As String
            Get
                Return CType(Me("play_sound"), String)
            End Get
            Set
                Me("play_sound") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ra_filter() As String
            Get
                Return CType(Me("ra_filter"), String)
            End Get
            Set
                Me("ra_filter") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ra_order_accessed() As Integer
            Get
                Return CType(Me("ra_order_accessed"), Integer)
            End Get
            Set
                Me("ra_order_accessed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ra_order_created() As Integer
            Get
                Return CType(Me("ra_order_created"), Integer)
            End Get
            Set
                Me("ra_order_created") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ra_order_modified() As Integer
            Get
                Return CType(Me("ra_order_modified"), Integer)
            End Get
            Set
                Me("ra_order_modified") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ra_order_name() As Integer
            Get
                Return CType(Me("ra_order_name"), Integer)
            End Get
            Set
                Me("ra_order_name") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ra_order_path() As Integer
            Get
                Return CType(Me("ra_order_path"), Integer)
            End Get
            Set
                Me("ra_order_path") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ra_order_size() As Integer
            Get
                Return CType(Me("ra_order_size"), Integer)
            End Get
            Set
                Me("ra_order_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ra_order_times() As Integer
            Get
                Return CType(Me("ra_order_times"), Integer)
            End Get
            Set
                Me("ra_order_times") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ra_order_type() As Integer
            Get
                Return CType(Me("ra_order_type"), Integer)
            End Get
            Set
                Me("ra_order_type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("30")> _
        Public Property ra_refresh() As Integer
            Get
                Return CType(Me("ra_refresh"), Integer)
            End Get
            Set
                Me("ra_refresh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ra_sort_col() As Integer
            Get
                Return CType(Me("ra_sort_col"), Integer)
            End Get
            Set
                Me("ra_sort_col") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ra_sort_order() As Integer
            Get
                Return CType(Me("ra_sort_order"), Integer)
            End Get
            Set
                Me("ra_sort_order") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ra_txt_filter() As String
            Get
                Return CType(Me("ra_txt_filter"), String)
            End Get
            Set
                Me("ra_txt_filter") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sel_res() As String
            Get
                Return CType(Me("sel_res"), String)
            End Get
            Set
                Me("sel_res") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sel_size() As String
            Get
                Return CType(Me("sel_size"), String)
            End Get
            Set
                Me("sel_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sel_type() As String
            Get
                Return CType(Me("sel_type"), String)
            End Get
            Set
                Me("sel_type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property show_statistics() As Boolean
            Get
                Return CType(Me("show_statistics"), Boolean)
            End Get
            Set
                Me("show_statistics") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property show_tips() As Boolean
            Get
                Return CType(Me("show_tips"), Boolean)
            End Get
            Set
                Me("show_tips") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property smart() As Boolean
            Get
                Return CType(Me("smart"), Boolean)
            End Get
            Set
                Me("smart") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property specified_types() As String
            Get
                Return CType(Me("specified_types"), String)
            End Get
            Set
                Me("specified_types") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sr_last_loc() As String
            Get
                Return CType(Me("sr_last_loc"), String)
            End Get
            Set
                Me("sr_last_loc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("C")> _
        Public Property start_module() As String
            Get
                Return CType(Me("start_module"), String)
            End Get
            Set
                Me("start_module") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("N")> _
        Public Property start_pos() As String
            Get
                Return CType(Me("start_pos"), String)
            End Get
            Set
                Me("start_pos") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property subfolders() As Boolean
            Get
                Return CType(Me("subfolders"), Boolean)
            End Get
            Set
                Me("subfolders") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property sys() As Boolean
            Get
                Return CType(Me("sys"), Boolean)
            End Get
            Set
                Me("sys") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Blue")> _
        Public Property theme() As String
            Get
                Return CType(Me("theme"), String)
            End Get
            Set
                Me("theme") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property to_sys_menus() As Boolean
            Get
                Return CType(Me("to_sys_menus"), Boolean)
            End Get
            Set
                Me("to_sys_menus") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property to_tfc_his() As String
            Get
                Return CType(Me("to_tfc_his"), String)
            End Get
            Set
                Me("to_tfc_his") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property to_suac() As String
            Get
                Return CType(Me("to_suac"), String)
            End Get
            Set
                Me("to_suac") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/company")> _
        Public ReadOnly Property u_company() As String
            Get
                Return CType(Me("u_company"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/company")> _
        Public ReadOnly Property u_company_de() As String
            Get
                Return CType(Me("u_company_de"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/company")> _
        Public ReadOnly Property u_company_fr() As String
            Get
                Return CType(Me("u_company_fr"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/company")> _
        Public ReadOnly Property u_company_sc() As String
            Get
                Return CType(Me("u_company_sc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/company")> _
        Public ReadOnly Property u_company_tc() As String
            Get
                Return CType(Me("u_company_tc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/compare")> _
        Public ReadOnly Property u_compare() As String
            Get
                Return CType(Me("u_compare"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/compare")> _
        Public ReadOnly Property u_compare_de() As String
            Get
                Return CType(Me("u_compare_de"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/compare")> _
        Public ReadOnly Property u_compare_fr() As String
            Get
                Return CType(Me("u_compare_fr"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/compare")> _
        Public ReadOnly Property u_compare_sc() As String
            Get
                Return CType(Me("u_compare_sc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/compare")> _
        Public ReadOnly Property u_compare_tc() As String
            Get
                Return CType(Me("u_compare_tc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/facebook")> _
        Public ReadOnly Property u_facebook() As String
            Get
                Return CType(Me("u_facebook"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/free")> _
        Public ReadOnly Property u_free() As String
            Get
                Return CType(Me("u_free"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/free")> _
        Public ReadOnly Property u_free_de() As String
            Get
                Return CType(Me("u_free_de"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/free")> _
        Public ReadOnly Property u_free_fr() As String
            Get
                Return CType(Me("u_free_fr"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/free")> _
        Public ReadOnly Property u_free_sc() As String
            Get
                Return CType(Me("u_free_sc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/free")> _
        Public ReadOnly Property u_free_tc() As String
            Get
                Return CType(Me("u_free_tc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/help")> _
        Public ReadOnly Property u_help() As String
            Get
                Return CType(Me("u_help"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/help")> _
        Public ReadOnly Property u_help_de() As String
            Get
                Return CType(Me("u_help_de"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/help")> _
        Public ReadOnly Property u_help_fr() As String
            Get
                Return CType(Me("u_help_fr"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/help")> _
        Public ReadOnly Property u_help_sc() As String
            Get
                Return CType(Me("u_help_sc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/help")> _
        Public ReadOnly Property u_help_tc() As String
            Get
                Return CType(Me("u_help_tc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/home")> _
        Public ReadOnly Property u_home() As String
            Get
                Return CType(Me("u_home"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/home")> _
        Public ReadOnly Property u_home_de() As String
            Get
                Return CType(Me("u_home_de"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/home")> _
        Public ReadOnly Property u_home_fr() As String
            Get
                Return CType(Me("u_home_fr"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/home")> _
        Public ReadOnly Property u_home_sc() As String
            Get
                Return CType(Me("u_home_sc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/home")> _
        Public ReadOnly Property u_home_tc() As String
            Get
                Return CType(Me("u_home_tc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/installer")> _
        Public ReadOnly Property u_installer() As String
            Get
                Return CType(Me("u_installer"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/key")> _
        Public ReadOnly Property u_key() As String
            Get
                Return CType(Me("u_key"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/key")> _
        Public ReadOnly Property u_key_de() As String
            Get
                Return CType(Me("u_key_de"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/key")> _
        Public ReadOnly Property u_key_fr() As String
            Get
                Return CType(Me("u_key_fr"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/key")> _
        Public ReadOnly Property u_key_sc() As String
            Get
                Return CType(Me("u_key_sc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/key")> _
        Public ReadOnly Property u_key_tc() As String
            Get
                Return CType(Me("u_key_tc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/news")> _
        Public ReadOnly Property u_news() As String
            Get
                Return CType(Me("u_news"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/order?source=ui")> _
        Public ReadOnly Property u_order() As String
            Get
                Return CType(Me("u_order"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/order?source=ui")> _
        Public ReadOnly Property u_order_de() As String
            Get
                Return CType(Me("u_order_de"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/order?source=ui")> _
        Public ReadOnly Property u_order_fr() As String
            Get
                Return CType(Me("u_order_fr"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/order?source=ui")> _
        Public ReadOnly Property u_order_sc() As String
            Get
                Return CType(Me("u_order_sc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/order?source=ui")> _
        Public ReadOnly Property u_order_tc() As String
            Get
                Return CType(Me("u_order_tc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/recommend")> _
        Public ReadOnly Property u_recommend() As String
            Get
                Return CType(Me("u_recommend"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/recommend")> _
        Public ReadOnly Property u_recommend_de() As String
            Get
                Return CType(Me("u_recommend_de"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/recommend")> _
        Public ReadOnly Property u_recommend_fr() As String
            Get
                Return CType(Me("u_recommend_fr"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/recommend")> _
        Public ReadOnly Property u_recommend_sc() As String
            Get
                Return CType(Me("u_recommend_sc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/recommend")> _
        Public ReadOnly Property u_recommend_tc() As String
            Get
                Return CType(Me("u_recommend_tc"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property u_show_help() As String
            Get
                Return CType(Me("u_show_help"), String)
            End Get
            Set
                Me("u_show_help") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/support")> _
        Public ReadOnly Property u_support() As String
            Get
                Return CType(Me("u_support"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/support")> _
        Public ReadOnly Property u_support_de() As String
            Get
                Return CType(Me("u_support_de"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/support")> _
        Public ReadOnly Property u_support_fr() As String
            Get
                Return CType(Me("u_support_fr"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/support")> _
        Public ReadOnly Property u_support_sc() As String
            Get
                Return CType(Me("u_support_sc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/support")> _
        Public ReadOnly Property u_support_tc() As String
            Get
                Return CType(Me("u_support_tc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/translate")> _
        Public ReadOnly Property u_translate() As String
            Get
                Return CType(Me("u_translate"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/twitter")> _
        Public ReadOnly Property u_twitter() As String
            Get
                Return CType(Me("u_twitter"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/updates")> _
        Public ReadOnly Property u_updates() As String
            Get
                Return CType(Me("u_updates"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/updates")> _
        Public ReadOnly Property u_updates_sc() As String
            Get
                Return CType(Me("u_updates_sc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/updates")> _
        Public ReadOnly Property u_updates_tc() As String
            Get
                Return CType(Me("u_updates_tc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/ver")> _
        Public ReadOnly Property u_ver() As String
            Get
                Return CType(Me("u_ver"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/ver_p")> _
        Public ReadOnly Property u_ver_p() As String
            Get
                Return CType(Me("u_ver_p"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/video")> _
        Public ReadOnly Property u_video() As String
            Get
                Return CType(Me("u_video"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/video")> _
        Public ReadOnly Property u_video_de() As String
            Get
                Return CType(Me("u_video_de"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/video")> _
        Public ReadOnly Property u_video_fr() As String
            Get
                Return CType(Me("u_video_fr"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/video")> _
        Public ReadOnly Property u_video_sc() As String
            Get
                Return CType(Me("u_video_sc"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/video")> _
        Public ReadOnly Property u_video_tc() As String
            Get
                Return CType(Me("u_video_tc"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property upgraded() As Boolean
            Get
                Return CType(Me("upgraded"), Boolean)
            End Get
            Set
                Me("upgraded") = value
            End Set
        End Property

    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
