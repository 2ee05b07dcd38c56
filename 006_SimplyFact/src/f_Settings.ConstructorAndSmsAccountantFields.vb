' Builds a settings form: the constructor creates the designer controls and then applies
' translated captions from a shared language file. Instance fields hold per-field validity flags,
' a restart flag, the install directory and two language files taken from cGeneral. The control
' fields are declared WithEvents, so Handles clauses elsewhere in the partial class bind to them.
' Visual Basic runs field initializers before the constructor body, so mLang is already set when
' LoadCaptions runs.
Imports Microsoft.Win32

Partial Public Class f_Settings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: the controls must exist before their captions can be replaced, so
    ''' InitializeComponent comes first.
    ''' </summary>
    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        mLang.LoadCaptions(Me)
    End Sub


    ''' <summary>
    ''' Each validity flag starts False, so every field counts as not valid until some code sets its
    ''' flag to True.
    ''' </summary>
    Private m_isValidCompname As Boolean = False
    Private m_isValidVat As Boolean = False
    Private m_isValidLocationId As Boolean = False
    Private m_isValidStreet As Boolean = False
    Private m_isValidZip As Boolean = False
    Private m_isValidCity As Boolean = False
    Private m_isValidCountry As Boolean = False
    ''' <summary>
    ''' Starts False; nothing in this constructor sets it.
    ''' </summary>
    Private m_needsRestart As Boolean = False
    ''' <summary>
    ''' getInstallDir is called once per form instance, when the form is created. A later change to
    ''' the install location is not seen by an open form.
    ''' </summary>
    Private mMyInstallDir As String = getInstallDir()
    ''' <summary>
    ''' Both language fields are copied from cGeneral when the form is created. If cGeneral's fields
    ''' are reassigned afterwards, this form keeps the values it took at creation.
    ''' </summary>
    Private mLang As languageFile = cGeneral.languagefile
    Private mMessages As languageFile = cGeneral.mMessages

    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields moves every Handles-bound
    ''' handler from the old control to the new one.
    ''' </summary>
    Friend WithEvents tab_Sms As System.Windows.Forms.TabPage

    Friend WithEvents cb_useSms As System.Windows.Forms.CheckBox
    Friend WithEvents cb_smsProvider As System.Windows.Forms.ComboBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_sms As System.Windows.Forms.GroupBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents tb_sms_api_id As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents tb_sms_sender_id As System.Windows.Forms.TextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents tb_sms_username As System.Windows.Forms.TextBox
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents tb_sms_password As System.Windows.Forms.TextBox
    Friend WithEvents cb_sms_contacttypes As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' This is the designer-created binding source used by the form; its data is not set in this
    ''' constructor.
    ''' </summary>
    Friend WithEvents ContactTypesBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents SMS_Text_Tabcontrol As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents tb_sms_invreminder_max_left As System.Windows.Forms.TextBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents tb_sms_invreminder As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox46 As System.Windows.Forms.GroupBox
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other WithEvents controls, any click handling for this button comes from a Handles
    ''' clause elsewhere in the partial class.
    ''' </summary>
    Friend WithEvents btn_SMS_Balance As System.Windows.Forms.Button
    Friend WithEvents tab_Accountant As System.Windows.Forms.TabPage
    Friend WithEvents accountant_mail_title As System.Windows.Forms.TextBox
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents accountant_mailbody As System.Windows.Forms.TextBox
    Friend WithEvents accountant_mail As System.Windows.Forms.TextBox
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents GroupBox47 As System.Windows.Forms.GroupBox
    Friend WithEvents accountant_name As System.Windows.Forms.TextBox
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents accountant_merge_pdfs As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox48 As System.Windows.Forms.GroupBox
    Friend WithEvents barcode_resized_preview_lbl As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents barcode_height As System.Windows.Forms.TextBox
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents barcode_width As System.Windows.Forms.TextBox
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    ''' <summary>
    ''' This picture box sits beside the barcode path, size and to-use text boxes declared around
    ''' it.
    ''' </summary>
    Friend WithEvents pb_accountant_barcode As System.Windows.Forms.PictureBox
    Friend WithEvents accountant_barcode_browse As System.Windows.Forms.Button
    Friend WithEvents accountant_barcode As System.Windows.Forms.TextBox
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents barcode_height_to_use As System.Windows.Forms.TextBox
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents barcode_width_to_use As System.Windows.Forms.TextBox
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents GroupBox49 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This is the last designer control field, and the designer creates it in InitializeComponent
    ''' like the rest. So it is also covered when LoadCaptions runs.
    ''' </summary>
    Friend WithEvents creditnote_legalnotice As System.Windows.Forms.TextBox
    Friend WithEvents Label155 As System.Windows.Forms.Label

End Class
