Imports System.Security.Cryptography
Imports CALDERIX.Fishbowl.Client
Imports CALDERIX.Fishbowl.Client.FBConnection
Imports CALDERIX.Fishbowl.Models
Imports System.Net.Sockets
Imports CALDERIX.Fishbowl.Client.IntegrationLogVar
Imports CALDERIX.Fishbowl.Import

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws, so the window handle is still released.
        Try
            ' When disposing is False the call comes from the finalizer, so other managed objects
            ' must not be touched. components stays Nothing if the designer never created any
            ' non-control components.
            If disposing AndAlso components IsNot Nothing Then
                ' Container.Dispose disposes every component that was added to the container, so
                ' any timer, tooltip or other non-control component created for the form is
                ' released here.
                components.Dispose()
            End If
        Finally
            ' The base call disposes the form's child controls as well, so the controls declared
            ' below need no separate disposal here.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with a Handles clause attach automatically. If one of
    ''' these fields is reassigned, those handlers move to the new control and stop firing for the
    ''' old one.
    ''' </summary>
    Friend WithEvents btnOK As System.Windows.Forms.Button
    ''' <summary>
    ''' Friend makes each of these fields visible to any code in the same assembly, not just to this
    ''' form. Each field stays Nothing until a control is assigned to it.
    ''' </summary>
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A TextBox returns its text as a plain String, so any value read from this field is only as
    ''' protected as the code that stores or sends it.
    ''' </summary>
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal. Setting it in code to a value outside Minimum..Maximum
    ''' throws ArgumentOutOfRangeException, so values loaded from storage must lie within the
    ''' control's range.
    ''' </summary>
    Friend WithEvents numIntervalFull As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As Label
    Friend WithEvents TabPage5 As TabPage
    ''' <summary>
    ''' With AutoCheck on, checking a RadioButton unchecks the other radio buttons in the same
    ''' parent container. Two options are mutually exclusive only if they share a panel or group
    ''' box.
    ''' </summary>
    Friend WithEvents optCustomerJSUsersLinked As RadioButton
    Friend WithEvents optCustomerJSUsersNone As RadioButton
    Friend WithEvents Label14 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtFishbowlDatabase As TextBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents btnTestWebService As Button
    Friend WithEvents txtFishbowlServer As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents optCreditNone As RadioButton
    Friend WithEvents optCreditHold As RadioButton
    Friend WithEvents optCreditFreeze As RadioButton
    Friend WithEvents TabPage2 As TabPage
    ''' <summary>
    ''' A ComboBox with no selection has a SelectedIndex of -1 and a SelectedItem of Nothing, so
    ''' code that reads a chosen status must handle the case where nothing is picked.
    ''' </summary>
    Friend WithEvents cmbSetStatusID As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents cmbGetStatusID As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents chkIncludeJobComments As CheckBox
    Friend WithEvents chkAppendJobItemComments As CheckBox
    Friend WithEvents Label24 As Label
    Friend WithEvents pnlForceItem As Panel
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    ''' <summary>
    ''' Any price or quantity read from these NumericUpDown controls is a Decimal and needs an
    ''' explicit conversion wherever an Integer or Double is expected.
    ''' </summary>
    Friend WithEvents numForceItemPrice As NumericUpDown
    Friend WithEvents numForceItemQty As NumericUpDown
    Friend WithEvents numForceItemID As NumericUpDown
    Friend WithEvents Label25 As Label
    Friend WithEvents chkForceItem As CheckBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents optInvoiceJobSync As RadioButton
    Friend WithEvents optInvoiceSybiz As RadioButton
    Friend WithEvents Label16 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents btnBrowse As Button
    Friend WithEvents txtFishbowlUser As TextBox
    Friend WithEvents txtFishbowlPass As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label12 As Label
    ''' <summary>
    ''' The port is entered as free text, so the control accepts non-numeric input. Any code that
    ''' uses it as a number has to parse it and handle failure.
    ''' </summary>
    Friend WithEvents txtFishbowlPort As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents cmbFBSalesOrderStatus As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents txtFishbowlImages As TextBox
    Friend WithEvents numForceItemPriceUnder As NumericUpDown
    Friend WithEvents chkForceItemPriceUnder As CheckBox
    ''' <summary>
    ''' A DateTimePicker always holds a date in Value, even when its paired option is off. Value
    ''' never comes back empty unless ShowCheckBox is used and Checked is read.
    ''' </summary>
    Friend WithEvents dtUploadInvoices As DateTimePicker
    Friend WithEvents chkUploadInvoices As CheckBox
    Friend WithEvents Label30 As Label
    Friend WithEvents numFishbowlTimeout As NumericUpDown
    Friend WithEvents Label31 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents optStockAvailable As RadioButton
    Friend WithEvents optStockOnHand As RadioButton
    Friend WithEvents chkRemoveCustomers As CheckBox
    Friend WithEvents pnlMySQL As Panel
    Friend WithEvents txtMySQLPort As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents pnlFDB As Panel
    Friend WithEvents txtMySQLServer As TextBox
    Friend WithEvents rbMySQL As RadioButton
    Friend WithEvents rbFDB As RadioButton
    Friend WithEvents txtMySQLDatabase As TextBox
    Friend WithEvents Label34 As Label
    ''' <summary>
    ''' On a CheckedListBox, checking an item and selecting it are separate states. CheckedItems
    ''' reflects the ticks, while SelectedItem only tracks the highlighted row.
    ''' </summary>
    Friend WithEvents lbLocations As CheckedListBox
    Friend WithEvents Label35 As Label
    Friend WithEvents lblLocationWarning As Label
    ''' <summary>
    ''' CheckBox.Checked is a plain Boolean unless ThreeState is enabled, in which case CheckState
    ''' can also be Indeterminate.
    ''' </summary>
    Friend WithEvents chkSkipLocationStock As CheckBox
    Friend WithEvents Label37 As Label
    Friend WithEvents btnCustomFields As Button
    Friend WithEvents Label38 As Label
    Friend WithEvents lblCustomerGroupWarning As Label
    Friend WithEvents lbCustomerAccountGroups As CheckedListBox
    Friend WithEvents Label39 As Label
    Friend WithEvents btnSelectAllNone As Button
    Friend WithEvents Label40 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents optCustomerParentAddress As RadioButton
    Friend WithEvents optCustomerAddress As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents chkSkipItemDiscounts As CheckBox
    ''' <summary>
    ''' These pickers carry a full DateTime even when only a time is shown. Code comparing against a
    ''' time of day should read Value.TimeOfDay so the stored date part does not affect the result.
    ''' </summary>
    Friend WithEvents dtpFullRunAt As DateTimePicker
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents rbFullRunEvery As RadioButton
    Friend WithEvents rbFullRunAt As RadioButton
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents rbJobsRunAt As RadioButton
    Friend WithEvents rbJobsRunEvery As RadioButton
    Friend WithEvents dtpJobsRunAt As DateTimePicker
    ''' <summary>
    ''' Value is a Decimal bounded by the control's Minimum and Maximum; converting it to a timer
    ''' interval needs an explicit unit conversion and cast.
    ''' </summary>
    Friend WithEvents numIntervalDownloadOnly As NumericUpDown
    Friend WithEvents Label41 As Label
    Friend WithEvents chkJobsScheduler As CheckBox
    Friend WithEvents chkFullScheduler As CheckBox
    ''' <summary>
    ''' Setting Enabled to False on a Panel disables every child control inside it, so toggling a
    ''' scheduler panel enables or disables all of its controls at once.
    ''' </summary>
    Friend WithEvents pnlJobsScheduler As Panel
    Friend WithEvents pnlFullScheduler As Panel
    ''' <summary>
    ''' A Handles clause refers to the field by its exact name, so renaming a field such as this one
    ''' also requires updating every handler and designer reference to it.
    ''' </summary>
    Friend WithEvents DebugMode As CheckBox
    Friend WithEvents chkSkipItemImages As CheckBox
    Friend WithEvents chkTaxInclusive As CheckBox
    Friend WithEvents chkOverwritePelleNiaBaseUnit As CheckBox
    Friend WithEvents Label10 As Label
    ''' <summary>
    ''' The text is read exactly as typed, including any leading or trailing spaces, unless the
    ''' consuming code trims it.
    ''' </summary>
    Friend WithEvents salePrefix As TextBox
    Friend WithEvents btnClearCustomFields As Button
    Friend WithEvents btnCustomerClrCustomFields As Button
    Friend WithEvents btnCustomerCustomFields As Button
    Friend WithEvents Label18 As Label
    Friend WithEvents rdSaleDeliveryDate As RadioButton
    Friend WithEvents rdSaleCreatedDate As RadioButton
    Friend WithEvents Label21 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label36 As Label
    ''' <summary>
    ''' If this ComboBox allows typing, Text can hold a value that is not in Items, so Text and
    ''' SelectedItem may differ.
    ''' </summary>
    Friend WithEvents cmbSalesOrderEmail As ComboBox
    Friend WithEvents btnSalesClrCustomFields As Button
    Friend WithEvents btnSalesCustomFields As Button
    Friend WithEvents Label42 As Label
    Friend WithEvents txtMySQLUser As TextBox
    Friend WithEvents txtMySQLPass As TextBox
    Friend WithEvents Label43 As Label
    ''' <summary>
    ''' Fields declared last are still created and parented by the designer, so the order of
    ''' declaration here does not set tab order or layout.
    ''' </summary>
    Friend WithEvents Label44 As Label

End Class
