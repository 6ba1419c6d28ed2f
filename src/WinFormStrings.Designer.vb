Option Strict On
Option Explicit On


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class WinFormStrings
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ExcelToCSVConverter.WinFormStrings", GetType(WinFormStrings).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to *** Excel to CSV file converter ***.
    '''</summary>
    Friend Shared ReadOnly Property help_header() As String
        Get
            Return ResourceManager.GetString("help_header", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to To convert excel to csv file follow those steps:.
    '''</summary>
    Friend Shared ReadOnly Property help_label1() As String
        Get
            Return ResourceManager.GetString("help_label1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Name of output {0} file.
    '''</summary>
    Friend Shared ReadOnly Property help_label2() As String
        Get
            Return ResourceManager.GetString("help_label2", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Specify parameters and proceed with conversion.
    '''</summary>
    Friend Shared ReadOnly Property help_label3() As String
        Get
            Return ResourceManager.GetString("help_label3", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to APPLICATION FEATURES:.
    '''</summary>
    Friend Shared ReadOnly Property help_label5() As String
        Get
            Return ResourceManager.GetString("help_label5", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Program converts content of Excel files into {0} file.
    '''</summary>
    Friend Shared ReadOnly Property help_richtextbox1() As String
        Get
            Return ResourceManager.GetString("help_richtextbox1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Provided features allows user parameterize CSV file in any way is suitable for a given case. Each of settings has a tooltip available by hovering the mouse cursor over it to helps user understand provided features..
    '''</summary>
    Friend Shared ReadOnly Property help_richtextbox2() As String
        Get
            Return ResourceManager.GetString("help_richtextbox2", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Settings provided in the tool:
    '''- The level of safety - checking that the selected file is of Excel type and not Delete / overwrite the Excel file,
    '''- Character enclosure - the application (if selected) encloses the fields of the csv file in a certain separator,
    '''- Sign that separates the individual fields of the csv file,
    '''- The choice of the scope of file conversion - the entire file or a selected range of records.
    '''.
    '''</summary>
    Friend Shared ReadOnly Property help_richtextbox3() As String
        Get
            Return ResourceManager.GetString("help_richtextbox3", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to - Formatting the output date - Output date can be formatted as required by csv requirement (eq. Data from ODBC databases).
    '''</summary>
    Friend Shared ReadOnly Property help_richtextbox4() As String
        Get
            Return ResourceManager.GetString("help_richtextbox4", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Output file name shows example generated file name.
    '''</summary>
    Friend Shared ReadOnly Property help_texbox1() As String
        Get
            Return ResourceManager.GetString("help_texbox1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Selecting CSV structure settings.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_button1() As String
        Get
            Return ResourceManager.GetString("mainmenu_button1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Run help window.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_button2() As String
        Get
            Return ResourceManager.GetString("mainmenu_button2", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Run conversion.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_button3() As String
        Get
            Return ResourceManager.GetString("mainmenu_button3", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Exit.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_button4() As String
        Get
            Return ResourceManager.GetString("mainmenu_button4", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Enclose fields with.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_checkbox1label() As String
        Get
            Return ResourceManager.GetString("mainmenu_checkbox1label", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Insert fields separator.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_checkbox2label() As String
        Get
            Return ResourceManager.GetString("mainmenu_checkbox2label", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Safety mode.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_checkbox3label() As String
        Get
            Return ResourceManager.GetString("mainmenu_checkbox3label", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Common error.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_commonerror() As String
        Get
            Return ResourceManager.GetString("mainmenu_commonerror", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Failed to delete file:.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_deleteerrorcontent() As String
        Get
            Return ResourceManager.GetString("mainmenu_deleteerrorcontent", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Delete error.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_deleteerrorheader() As String
        Get
            Return ResourceManager.GetString("mainmenu_deleteerrorheader", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to in Excel data is empty..
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_error1content() As String
        Get
            Return ResourceManager.GetString("mainmenu_error1content", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Excel data is not available!.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_error1header() As String
        Get
            Return ResourceManager.GetString("mainmenu_error1header", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Incompatibility between beginning and end of range!.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_error2content() As String
        Get
            Return ResourceManager.GetString("mainmenu_error2content", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Range error.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_error2header() As String
        Get
            Return ResourceManager.GetString("mainmenu_error2header", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Excel file format not recognized.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_error3content() As String
        Get
            Return ResourceManager.GetString("mainmenu_error3content", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Extension error.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_error3header() As String
        Get
            Return ResourceManager.GetString("mainmenu_error3header", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to *** Excel to CSV Converter V.{0} ***.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_header() As String
        Get
            Return ResourceManager.GetString("mainmenu_header", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Input file name.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_label1() As String
        Get
            Return ResourceManager.GetString("mainmenu_label1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to First row number from.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_label2() As String
        Get
            Return ResourceManager.GetString("mainmenu_label2", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to to.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_label3() As String
        Get
            Return ResourceManager.GetString("mainmenu_label3", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Output date format.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_label4() As String
        Get
            Return ResourceManager.GetString("mainmenu_label4", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Worksheet name containing address data.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_label5() As String
        Get
            Return ResourceManager.GetString("mainmenu_label5", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Insert input and output file paths with file extension.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_message1() As String
        Get
            Return ResourceManager.GetString("mainmenu_message1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Open file.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_openfiledialog() As String
        Get
            Return ResourceManager.GetString("mainmenu_openfiledialog", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Microsoft Excel|*.xls;*.xlsx|All files|*.*.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_openfilefilter() As String
        Get
            Return ResourceManager.GetString("mainmenu_openfilefilter", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Processing data range.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_RadioButton1() As String
        Get
            Return ResourceManager.GetString("mainmenu_RadioButton1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Processing all records in data list.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_RadioButton2() As String
        Get
            Return ResourceManager.GetString("mainmenu_RadioButton2", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to The information below help to get to know with Excel to CSV V2.0 features..
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_richtextbox1() As String
        Get
            Return ResourceManager.GetString("mainmenu_richtextbox1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to {0}| *.{1}|All files|*.*.
    '''</summary>
    Friend Shared ReadOnly Property mainmenu_splitCSVstring() As String
        Get
            Return ResourceManager.GetString("mainmenu_splitCSVstring", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Back.
    '''</summary>
    Friend Shared ReadOnly Property message_button1() As String
        Get
            Return ResourceManager.GetString("message_button1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to File by path {0} saved succesfully.
    '''</summary>
    Friend Shared ReadOnly Property message_header() As String
        Get
            Return ResourceManager.GetString("message_header", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Conversion was successful.
    '''</summary>
    Friend Shared ReadOnly Property message_label1() As String
        Get
            Return ResourceManager.GetString("message_label1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Start.
    '''</summary>
    Friend Shared ReadOnly Property openscreen_button_start() As String
        Get
            Return ResourceManager.GetString("openscreen_button_start", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Excel to CSV file converter.
    '''</summary>
    Friend Shared ReadOnly Property openscreen_header() As String
        Get
            Return ResourceManager.GetString("openscreen_header", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to It&apos;s time to prepare the configuration of the conversion! Let&apos;s start.
    '''</summary>
    Friend Shared ReadOnly Property openscreen_headline() As String
        Get
            Return ResourceManager.GetString("openscreen_headline", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Program is built entirely in .Net Framework 4.7.1, the build of which is possible form Windows 7 SP1 onwards..
    '''</summary>
    Friend Shared ReadOnly Property openscreen_systemsusage() As String
        Get
            Return ResourceManager.GetString("openscreen_systemsusage", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to The Excel file is opened with a taskbar using the capabilities of the EPPlus 4.5.3.3 library (GNU license for EPPlus 4.5.3.3 is LGPL v.3)..
    '''</summary>
    Friend Shared ReadOnly Property openscreen_usage() As String
        Get
            Return ResourceManager.GetString("openscreen_usage", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Open file window.
    '''</summary>
    Friend Shared ReadOnly Property worksheetdisplay_button1() As String
        Get
            Return ResourceManager.GetString("worksheetdisplay_button1", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Worksheet preview.
    '''</summary>
    Friend Shared ReadOnly Property worksheetdisplay_header() As String
        Get
            Return ResourceManager.GetString("worksheetdisplay_header", resourceCulture)
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Selected Excel file:.
    '''</summary>
    Friend Shared ReadOnly Property worksheetdisplay_label1() As String
        Get
            Return ResourceManager.GetString("worksheetdisplay_label1", resourceCulture)
        End Get
    End Property
End Class
