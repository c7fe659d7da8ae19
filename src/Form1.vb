<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' ----------------------------------------------------------------------------------------------------
    ' Opsætning der sikre hardware linken
    ' ----------------------------------------------------------------------------------------------------
    Dim SvarTekst As String                    ' Input 
    ''' <summary>
    ''' Adress and Baud are strings, so any numeric use needs parsing first; both start as Nothing
    ''' rather than an empty string until assigned.
    ''' </summary>
    Dim Adress As String                      ' Adresse
    Dim Baud As String                         ' Baud
    ''' <summary>
    ''' Parity and ActiveComPort are 32-bit integers and start at 0 until assigned.
    ''' </summary>
    Dim Parity As Int32                        ' Parity
    Dim ActiveComPort As Int32                 ' IntCom
    ''' <summary>
    ''' Both flags start as False when the form is created, so any check on them reads False until
    ''' code sets them.
    ''' </summary>
    Dim Buzy As Boolean                        ' Rx buzy 
    Dim Wait As Boolean                        ' Waiting for a value to be set
    ''' <summary>
    ''' Mode and Mode_file are separate integers that both start at 0; changing one leaves the other
    ''' as it was.
    ''' </summary>
    Dim Mode As Integer
    Dim Mode_file As Integer
    ''' <summary>
    ''' Visual Basic takes 250 as the upper bound, giving 251 slots indexed 0 through 250, each
    ''' starting as Nothing; reading index 251 throws IndexOutOfRangeException.
    ''' </summary>
    Dim Register(250) As String                  ' Array
    ''' <summary>
    ''' Ver holds an integer and VerHex a separate string, so nothing in these declarations keeps
    ''' them in step; updating one does not touch the other.
    ''' </summary>
    Dim Ver As Integer
    Dim VerHex As String

    ''' <summary>
    ''' Code added to this constructor belongs after InitializeComponent, because every WithEvents
    ''' control field in this class is Nothing until that call assigns it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Form release its resources even if disposing the
        ' component container throws.
        Try
            ' The container is disposed only on an explicit dispose, not when called from
            ' finalization, and it can be Nothing when the form owns no designer-tracked
            ' components, so the AndAlso guard skips the call in either case.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in the Finally, this runs on every path and passes the same disposing flag
            ' through.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so handlers can attach through Handles clauses; assigning a new control
    ''' to one of these fields moves those handlers to the new instance. Declaration order has no
    ''' effect on layout or tab order. The boxes Reg_30001 through Reg_30012 have no N-suffixed
    ''' partner.
    ''' </summary>
    Friend WithEvents Reg_30001 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_30002 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_30003 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_30004 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_30005 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_30006 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_30007 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_30008 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_30009 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_30010 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each Reg_4xxxx box has a Reg_4xxxxN partner somewhere in this list, except Reg_40001,
    ''' Reg_40002 and Reg_40005; the pairs are often not declared side by side, so search by name
    ''' when adding or renaming one.
    ''' </summary>
    Friend WithEvents Reg_40001 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40002 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40003 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40004 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40005 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40007 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40008 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40009 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40014 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40013 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40012 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40011 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40010 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40018 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40017 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40016 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40015 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40020 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40019 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The 402xx boxes are declared from highest to lowest number, so this order does not follow
    ''' the register numbers.
    ''' </summary>
    Friend WithEvents Reg_40206 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40205 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40204 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40203 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40202 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40201 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40206N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40205N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40204N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40203N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40202N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40201N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40020N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40019N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40018N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40017N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40016N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40015N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40014N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40013N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40012N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40011N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40010N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40009N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40008N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40007N As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Reg_40035N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40035 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Temperature, CO2 and RH do not follow the Reg_ naming, so a search for that prefix will not
    ''' find them.
    ''' </summary>
    Friend WithEvents Temperature As System.Windows.Forms.TextBox
    Friend WithEvents CO2 As System.Windows.Forms.TextBox
    Friend WithEvents RH As System.Windows.Forms.TextBox
    Friend WithEvents Grader As System.Windows.Forms.Label
    Friend WithEvents CO2_koncentration As System.Windows.Forms.Label
    Friend WithEvents Fugtighed As System.Windows.Forms.Label
    Friend WithEvents Button209 As System.Windows.Forms.Button
    Friend WithEvents Button208 As System.Windows.Forms.Button
    Friend WithEvents Button207 As System.Windows.Forms.Button
    Friend WithEvents Reg_40209N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40208N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40207N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40209 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40208 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40207 As System.Windows.Forms.TextBox
    Friend WithEvents FindUnit As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Reg_40036N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40036 As System.Windows.Forms.TextBox
    Friend WithEvents RefreshData As System.Windows.Forms.Button
    Friend WithEvents OpenFile As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UserGuide As System.Windows.Forms.Button
    Friend WithEvents SaveToFile As System.Windows.Forms.Button
    Friend WithEvents Reg_30011 As System.Windows.Forms.TextBox
    Friend WithEvents SaveToRegisters As System.Windows.Forms.Button
    Friend WithEvents Progress As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Saving As System.Windows.Forms.Label
    Friend WithEvents Reg_30012 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    ''' <summary>
    ''' Reg_40003N and Reg_40004N sit here, far from Reg_40003 and Reg_40004, yet they complete the
    ''' same naming pair.
    ''' </summary>
    Friend WithEvents Reg_40004N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40003N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40038 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40038N As System.Windows.Forms.TextBox
    ''' <summary>
    ''' From here the type names are written without the System.Windows.Forms prefix, which compiles
    ''' only because that namespace is imported for the project; removing the import breaks these
    ''' lines but not the fully qualified ones above.
    ''' </summary>
    Friend WithEvents Button38 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Reg_40006N As TextBox
    Friend WithEvents Reg_40006 As TextBox
    Friend WithEvents Button37 As Button
    Friend WithEvents Reg_40037N As TextBox
    Friend WithEvents Reg_40037 As TextBox
End Class
