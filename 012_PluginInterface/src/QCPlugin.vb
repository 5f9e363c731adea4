Imports System.Windows.Forms

''' <summary>
''' This is the inteface that must be implemented by QCPlugins.
''' </summary>
Public Interface QCPlugin
    ''' <summary>
    ''' This property must return a ToolStripMenuItem.  The program will add this to the Menustrip
    ''' </summary>
    ReadOnly Property menuItem() As ToolStripMenuItem     'This is the menu item.  It should be unique.  

    ''' <summary>
    ''' The text should end in ... if your plugin asks for additional information before it runs.
    ''' </summary>
    ReadOnly Property addMenuItem() As String     'This text to be used in the menuItem for addMenuItem. 

    ''' <summary>
    ''' This routine is where the work happens.  
    ''' </summary>
    ''' <param name="msg">It should result in a zero length string or begin with ERR.</param>
    Function Activate(ByVal msg As String) As String
    ''' <summary>
    ''' Every member here must be implemented by each plugin, so adding or changing one breaks
    ''' existing plugin assemblies until they are rebuilt.
    ''' </summary>
    ReadOnly Property pluginType() As String      'Used to categorize the plugin
    ReadOnly Property pluginLevel() As Integer    'Plugins may have different levels.  This is used if Plugins manager cannot find palugin level in INI file (Normaly defined by Plugin)

    ''' <summary>
    ''' This is used as the setings that are saved to the XML file.
    ''' </summary>
    Property GlobalSettings() As QCSettings.QCsettings.xmlSetting     'GlobalSettings may be the same for all plugins in an assembly (QCImages)


    ''' <summary>
    ''' Allows progrma to compare version in INI with version in DLL.
    ''' </summary>
    ReadOnly Property dataVersion() As Single      'Implemented in the QCPlugin assembly.  It needs to be manually incremented when a change is made. 

    ''' <summary>
    ''' When the plugin is run, parentForm is set to the form that started the plugin.
    ''' </summary>
    Property parentForm() As Form

    ''' <summary>
    ''' This is used when saving the last location of the DropDown.  EX: Then recreating a menu
    ''' </summary>
    ReadOnly Property formName() As String

    ''' <summary>
    ''' Required even for plugins without a form of their own, since an interface member cannot
    ''' be left out.
    ''' </summary>
    Sub ShowForm()
End Interface
