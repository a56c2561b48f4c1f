' Keeps the program's persisted options as typed properties over ApplicationSettingsBase. Each
' property reads and writes one named entry through the base class's string indexer and casts the
' stored Object to its declared type. One shared instance, marked Synchronized, is handed out
' through Default and through My.Settings, so every part of the program sees the same values. In a
' WindowsForms build, the first read of Default attaches a handler to application shutdown that
' saves the values when SaveMySettingsOnExit is set, and a flag plus a lock make sure it is
' attached once. Setters change only in-memory values until Save runs, and the single
' application-scoped property has no setter at all.
Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.5.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Created during shared initialization, before any member of the class is used, so every
        ''' read of Default returns this one object. Synchronized makes access to its values
        ''' thread-safe and returns it typed as ApplicationSettingsBase, which CType narrows back to
        ''' MySettings so the typed properties can be reached.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        ''' <summary>
        ''' Becomes True once the shutdown handler is attached. Without it, every read of Default
        ''' would attach another handler, and Save would run once per read when the application
        ''' exits.
        ''' </summary>
        Private Shared addedHandler As Boolean

        ''' <summary>
        ''' Guards the attach step so that two threads reading Default for the first time cannot
        ''' both attach the handler. Because it is private, only this class can lock on it.
        ''' </summary>
        Private Shared addedHandlerLockObject As New Object

        ''' <summary>
        ''' Takes the Object and EventArgs pair of an event handler so that AddressOf can bind it to
        ''' My.Application.Shutdown; neither argument is read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            ' When SaveMySettingsOnExit is False this handler writes nothing, so values changed
            ' since the last Save are not persisted by it.
            If My.Application.SaveMySettingsOnExit Then
                ' Goes through My.Settings, which returns the same shared instance held in
                ' defaultInstance, and writes the user-scoped values to the current user's
                ' configuration store.
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        ''' <summary>
        ''' This is the single access point for the shared instance, and reading it is also what
        ''' triggers the one-time shutdown hookup in a WindowsForms build.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                   ' This first check takes no lock, so once the handler is attached, later reads
                   ' of Default skip the lock entirely.
                   If Not addedHandler Then
                        ' Only threads that saw False reach this point, so the lock is contended
                        ' at most during the first few reads.
                        SyncLock addedHandlerLockObject
                            ' Checked again under the lock. If threads A and B both pass the outer
                            ' check, A attaches the handler and sets the flag, and B, entering
                            ' afterwards, sees True and attaches nothing.
                            If Not addedHandler Then
                                ' From here on, AutoSaveSettings runs when the application raises
                                ' Shutdown.
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
                ' The same instance is returned whether or not the WindowsForms block is compiled
                ' in, so other builds get the shared values without the automatic save.
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' UserScopedSetting keeps this value per user, so one user's change does not alter
        ''' another's. The attribute's default text applies until a value is assigned or saved.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebServiceUsername() As String
            Get
                ' The indexer key must match the property name exactly. A misspelt key still
                ' compiles, but the base class fails at run time because it cannot find the key
                ' among its declared properties.
                Return CType(Me("WebServiceUsername"), String)
            End Get
            Set(value As String)
                ' Assigning changes only the in-memory value. It reaches the user's store when
                ' Save is called, for example by AutoSaveSettings at shutdown.
                Me("WebServiceUsername") = value
            End Set
        End Property

        ''' <summary>
        ''' Stored per user like the username above, and this class applies no transformation to the
        ''' text it reads or writes.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property WebServicePassword() As String
            Get
                Return CType(Me("WebServicePassword"), String)
            End Get
            Set(value As String)
                Me("WebServicePassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FishbowlServer() As String
            Get
                ' For a String setting, CType is a plain reference cast, so a stored Nothing comes
                ' back as Nothing.
                Return CType(Me("FishbowlServer"), String)
            End Get
            Set(value As String)
                Me("FishbowlServer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FishbowlDatabase() As String
            Get
                Return CType(Me("FishbowlDatabase"), String)
            End Get
            Set(value As String)
                ' Setting through the indexer raises the base class's SettingChanging event before
                ' the value is stored, so a handler there can cancel the change.
                Me("FishbowlDatabase") = value
            End Set
        End Property

        ''' <summary>
        ''' The default text False is converted to the property's Boolean type when no stored value
        ''' exists, so the getter returns False on a user's first run.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property ScheduleEnabled() As Boolean
            Get
                ' CType unboxes the Object held by the base class into a Boolean.
                Return CType(Me("ScheduleEnabled"), Boolean)
            End Get
            Set(value As Boolean)
                Me("ScheduleEnabled") = value
            End Set
        End Property

        ''' <summary>
        ''' The default text 0 is parsed to the Integer 0 on first read.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property InvoiceNumbering() As Integer
            Get
                Return CType(Me("InvoiceNumbering"), Integer)
            End Get
            Set(value As Integer)
                ' An Integer assigned here is boxed into the Object-typed indexer and unboxed
                ' again by the getter.
                Me("InvoiceNumbering") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property EmailAddress() As String
            Get
                Return CType(Me("EmailAddress"), String)
            End Get
            Set(value As String)
                Me("EmailAddress") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property CustomerJSUsers() As Integer
            Get
                Return CType(Me("CustomerJSUsers"), Integer)
            End Get
            Set(value As Integer)
                Me("CustomerJSUsers") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property ForceItemID() As Integer
            Get
                Return CType(Me("ForceItemID"), Integer)
            End Get
            Set(value As Integer)
                Me("ForceItemID") = value
            End Set
        End Property

        ''' <summary>
        ''' The conversion of the default text follows the declared type, so 0 becomes a Decimal
        ''' here, not an Integer.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property ForceItemPrice() As Decimal
            Get
                Return CType(Me("ForceItemPrice"), Decimal)
            End Get
            Set(value As Decimal)
                Me("ForceItemPrice") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property ForceItemQty() As Integer
            Get
                Return CType(Me("ForceItemQty"), Integer)
            End Get
            Set(value As Integer)
                Me("ForceItemQty") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property IncludeJobComments() As Boolean
            Get
                Return CType(Me("IncludeJobComments"), Boolean)
            End Get
            Set(value As Boolean)
                Me("IncludeJobComments") = value
            End Set
        End Property

        ''' <summary>
        ''' Kept separately from IncludeJobComments, and nothing in this class ties the two flags
        ''' together.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property AppendJobItemComments() As Boolean
            Get
                Return CType(Me("AppendJobItemComments"), Boolean)
            End Get
            Set(value As Boolean)
                Me("AppendJobItemComments") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property CreditHold() As Integer
            Get
                Return CType(Me("CreditHold"), Integer)
            End Get
            Set(value As Integer)
                Me("CreditHold") = value
            End Set
        End Property

        ''' <summary>
        ''' Stored under its own key, apart from Set_JobStatusID, so the two can hold different
        ''' values.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property Get_JobStatusID() As Integer
            Get
                Return CType(Me("Get_JobStatusID"), Integer)
            End Get
            Set(value As Integer)
                Me("Get_JobStatusID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property Set_JobStatusID() As Integer
            Get
                Return CType(Me("Set_JobStatusID"), Integer)
            End Get
            Set(value As Integer)
                Me("Set_JobStatusID") = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike most String settings here, this one declares a non-empty default text, so a new
        ''' user gets that text until they store another value.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("admin")>
        Public Property FishbowlUser() As String
            Get
                Return CType(Me("FishbowlUser"), String)
            End Get
            Set(value As String)
                Me("FishbowlUser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FishbowlPass() As String
            Get
                Return CType(Me("FishbowlPass"), String)
            End Get
            Set(value As String)
                Me("FishbowlPass") = value
            End Set
        End Property

        ''' <summary>
        ''' The default text 28192 becomes the Integer 28192 on first read, so a new user gets a
        ''' non-zero port without any setup.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("28192")>
        Public Property FishbowlPort() As Integer
            Get
                Return CType(Me("FishbowlPort"), Integer)
            End Get
            Set(value As Integer)
                Me("FishbowlPort") = value
            End Set
        End Property

        ''' <summary>
        ''' No DefaultSettingValue attribute is declared here. If the base indexer yields Nothing,
        ''' CType turns it into Date.MinValue (1/1/0001 00:00), so code comparing against this date
        ''' has to allow for that value.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property LastRun() As Date
            Get
                Return CType(Me("LastRun"), Date)
            End Get
            Set(value As Date)
                Me("LastRun") = value
            End Set
        End Property

        ''' <summary>
        ''' The default text 10 is parsed to the Integer 10 on first read.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("10")>
        Public Property FishbowlSalesOrderStatus() As Integer
            Get
                Return CType(Me("FishbowlSalesOrderStatus"), Integer)
            End Get
            Set(value As Integer)
                Me("FishbowlSalesOrderStatus") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FishbowlImagesPath() As String
            Get
                Return CType(Me("FishbowlImagesPath"), String)
            End Get
            Set(value As String)
                Me("FishbowlImagesPath") = value
            End Set
        End Property

        ''' <summary>
        ''' A Decimal like ForceItemPrice, but kept under its own key, and its default text 0
        ''' becomes Decimal 0.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property ForceItemPriceUnder() As Decimal
            Get
                Return CType(Me("ForceItemPriceUnder"), Decimal)
            End Get
            Set(value As Decimal)
                Me("ForceItemPriceUnder") = value
            End Set
        End Property

        ''' <summary>
        ''' Holds a Date and declares no default, so it starts out in the same way LastRun does.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property UploadInvoices() As Date
            Get
                Return CType(Me("UploadInvoices"), Date)
            End Get
            Set(value As Date)
                Me("UploadInvoices") = value
            End Set
        End Property

        ''' <summary>
        ''' The default text 0 gives the Integer 0 until a value is saved.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property UploadInvoicesLastID() As Integer
            Get
                Return CType(Me("UploadInvoicesLastID"), Integer)
            End Get
            Set(value As Integer)
                Me("UploadInvoicesLastID") = value
            End Set
        End Property

        ''' <summary>
        ''' The default text 60 is parsed to the Integer 60, and this class sets no unit for it.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("60")>
        Public Property ScheduleFullInterval() As Integer
            Get
                Return CType(Me("ScheduleFullInterval"), Integer)
            End Get
            Set(value As Integer)
                Me("ScheduleFullInterval") = value
            End Set
        End Property

        ''' <summary>
        ''' The default text 15 is parsed to the Integer 15, stored separately from
        ''' ScheduleFullInterval.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("15")>
        Public Property ScheduleDownloadsInterval() As Integer
            Get
                Return CType(Me("ScheduleDownloadsInterval"), Integer)
            End Get
            Set(value As Integer)
                Me("ScheduleDownloadsInterval") = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to the Integer 0, and the getter imposes no lower or upper bound.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property FishbowlTimeout() As Integer
            Get
                Return CType(Me("FishbowlTimeout"), Integer)
            End Get
            Set(value As Integer)
                Me("FishbowlTimeout") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property InStock() As Integer
            Get
                Return CType(Me("InStock"), Integer)
            End Get
            Set(value As Integer)
                Me("InStock") = value
            End Set
        End Property

        ''' <summary>
        ''' Kept apart from LastRun, so updating one of these dates leaves the other unchanged.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property LastRunDownloadOnly() As Date
            Get
                Return CType(Me("LastRunDownloadOnly"), Date)
            End Get
            Set(value As Date)
                Me("LastRunDownloadOnly") = value
            End Set
        End Property

        ''' <summary>
        ''' The default text True makes the getter return True until a False is stored for the user.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property DeleteLanriViaCustomersNoRemoteCode() As Boolean
            Get
                Return CType(Me("DeleteLanriViaCustomersNoRemoteCode"), Boolean)
            End Get
            Set(value As Boolean)
                Me("DeleteLanriViaCustomersNoRemoteCode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MySQLDatabaseName() As String
            Get
                Return CType(Me("MySQLDatabaseName"), String)
            End Get
            Set(value As String)
                Me("MySQLDatabaseName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property MySQLServer() As String
            Get
                Return CType(Me("MySQLServer"), String)
            End Get
            Set(value As String)
                Me("MySQLServer") = value
            End Set
        End Property

        ''' <summary>
        ''' Defaults to 0, unlike FishbowlPort, which declares a non-zero default.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property MySQLPort() As Integer
            Get
                Return CType(Me("MySQLPort"), Integer)
            End Get
            Set(value As Integer)
                Me("MySQLPort") = value
            End Set
        End Property

        ''' <summary>
        ''' Stored and returned as a single String, and this class does not split it into separate
        ''' IDs.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ItemLocationIDs() As String
            Get
                Return CType(Me("ItemLocationIDs"), String)
            End Get
            Set(value As String)
                Me("ItemLocationIDs") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property SkipItemsNotInLocations() As Boolean
            Get
                Return CType(Me("SkipItemsNotInLocations"), Boolean)
            End Get
            Set(value As Boolean)
                Me("SkipItemsNotInLocations") = value
            End Set
        End Property

        ''' <summary>
        ''' StringCollection values are kept as serialized XML in the store. No default is declared,
        ''' so the getter may return Nothing until a collection is assigned, and callers should
        ''' check before enumerating it.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property CustomFieldMapping() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("CustomFieldMapping"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("CustomFieldMapping") = value
            End Set
        End Property

        ''' <summary>
        ''' Like ItemLocationIDs, this is kept as one String that this class never parses.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CustomerAccountGroupIDs() As String
            Get
                Return CType(Me("CustomerAccountGroupIDs"), String)
            End Get
            Set(value As String)
                Me("CustomerAccountGroupIDs") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property UseCustomerParentAddress() As Boolean
            Get
                Return CType(Me("UseCustomerParentAddress"), Boolean)
            End Get
            Set(value As Boolean)
                Me("UseCustomerParentAddress") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property SkipItemDiscounts() As Boolean
            Get
                Return CType(Me("SkipItemDiscounts"), Boolean)
            End Get
            Set(value As Boolean)
                Me("SkipItemDiscounts") = value
            End Set
        End Property

        ''' <summary>
        ''' Declares no default, and is kept separately from ScheduleDownloadsIntervalDateTime so
        ''' that each schedule keeps its own date.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property ScheduleFullIntervalDateTime() As Date
            Get
                Return CType(Me("ScheduleFullIntervalDateTime"), Date)
            End Get
            Set(value As Date)
                Me("ScheduleFullIntervalDateTime") = value
            End Set
        End Property

        ''' <summary>
        ''' Like the full-interval date above, it declares no default and goes through the same
        ''' Nothing-to-Date conversion in its getter.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property ScheduleDownloadsIntervalDateTime() As Date
            Get
                Return CType(Me("ScheduleDownloadsIntervalDateTime"), Date)
            End Get
            Set(value As Date)
                Me("ScheduleDownloadsIntervalDateTime") = value
            End Set
        End Property

        ''' <summary>
        ''' ApplicationScopedSetting makes this value the same for every user and read-only at run
        ''' time, which is why the property has no setter. SpecialSetting marks the value as a web
        ''' service URL.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("https://integrationws.example/integration.asmx")>
        Public ReadOnly Property LanriVia_Fishbowl_ws_Integration() As String
            Get
                ' Read through the same indexer as the user-scoped properties; only the scope and
                ' the missing setter differ.
                Return CType(Me("LanriVia_Fishbowl_ws_Integration"), String)
            End Get
        End Property

        ''' <summary>
        ''' The default text False makes this flag off until a user stores True.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property DebugMode() As Boolean
            Get
                Return CType(Me("DebugMode"), Boolean)
            End Get
            Set(value As Boolean)
                Me("DebugMode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property SkipItemImages() As Boolean
            Get
                Return CType(Me("SkipItemImages"), Boolean)
            End Get
            Set(value As Boolean)
                Me("SkipItemImages") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property OverwritePelleNiaBaseUnitQTy() As Boolean
            Get
                Return CType(Me("OverwritePelleNiaBaseUnitQTy"), Boolean)
            End Get
            Set(value As Boolean)
                Me("OverwritePelleNiaBaseUnitQTy") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property UseTaxInclusivePricing() As Boolean
            Get
                Return CType(Me("UseTaxInclusivePricing"), Boolean)
            End Get
            Set(value As Boolean)
                Me("UseTaxInclusivePricing") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property PelleNiaPrefix() As String
            Get
                Return CType(Me("PelleNiaPrefix"), String)
            End Get
            Set(value As String)
                Me("PelleNiaPrefix") = value
            End Set
        End Property

        ''' <summary>
        ''' A second StringCollection under its own key, with no default, so the Nothing check
        ''' described for CustomFieldMapping applies here too.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property CustomerCustomFieldMapping() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("CustomerCustomFieldMapping"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("CustomerCustomFieldMapping") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property UseSaleCreatedDate() As Boolean
            Get
                Return CType(Me("UseSaleCreatedDate"), Boolean)
            End Get
            Set(value As Boolean)
                Me("UseSaleCreatedDate") = value
            End Set
        End Property

        ''' <summary>
        ''' The default text 2 is parsed to the Integer 2 on first read.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("2")>
        Public Property SalesOrderDefaultEmail() As Integer
            Get
                Return CType(Me("SalesOrderDefaultEmail"), Integer)
            End Get
            Set(value As Integer)
                Me("SalesOrderDefaultEmail") = value
            End Set
        End Property

        ''' <summary>
        ''' A third mapping collection, stored apart from the other two, so changing one leaves the
        ''' others untouched.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property SalesCustomFieldMapping() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("SalesCustomFieldMapping"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("SalesCustomFieldMapping") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("gone")>
        Public Property MySQLUser() As String
            Get
                Return CType(Me("MySQLUser"), String)
            End Get
            Set(value As String)
                Me("MySQLUser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("YOUR_MYSQL_PASSWORD")>
        Public Property MySQLPw() As String
            Get
                Return CType(Me("MySQLPw"), String)
            End Get
            Set(value As String)
                ' Like every setter in this class, it does no validation, so any String, including
                ' Nothing, is stored as given.
                Me("MySQLPw") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings instead of naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        ''' <summary>
        ''' HelpKeyword links the property to the My.Settings help topic in the editor.
        ''' </summary>
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.RalbeTix.My.MySettings
            Get
                ' Goes through Default rather than the shared field, so the first use of
                ' My.Settings also attaches the shutdown save handler in a WindowsForms build.
                Return Global.RalbeTix.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
