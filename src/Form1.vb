<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' hmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmm
    ' Opsætning der sikre hardware linken
    ' hmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmmm
    Dim SvarTekst As String                    ' Input 
    ''' <summary>
    ''' Class-level Dim fields are Private to the form. String fields start as Nothing until
    ''' assigned, so calling a string method on one before then throws NullReferenceException.
    ''' </summary>
    Dim Adress As String                      ' Adresse
    Dim Baud As String                         ' Baud
    ''' <summary>
    ''' Parity and ActiveComPort are Int32, the same type as Integer, and both start at 0.
    ''' </summary>
    Dim Parity As Int32                        ' Parity
    Dim ActiveComPort As Int32                 ' IntCom
    ''' <summary>
    ''' Booleans start as False, so the form opens with both flags cleared until code sets them.
    ''' </summary>
    Dim Buzy As Boolean                        ' Rx buzy 
    Dim Wait As Boolean                        ' Waiting for sales
    ''' <summary>
    ''' Mode and Mode_file start at 0 until something assigns them.
    ''' </summary>
    Dim Mode As Integer
    Dim Mode_file As Integer
    ''' <summary>
    ''' Upper bound 250 gives 251 slots, indices 0 through 250, and any index above 250 throws
    ''' IndexOutOfRangeException. Every slot holds Nothing until it is assigned, so code reading it
    ''' before a fill must allow for Nothing.
    ''' </summary>
    Dim Register(250) As String                  ' Array
    ''' <summary>
    ''' Ver starts at 0 and VerHex at Nothing. Nothing here keeps the two in step, so each one is
    ''' valid only after it is assigned.
    ''' </summary>
    Dim Ver As Integer
    Dim VerHex As String

    ''' <summary>
    ''' InitializeComponent must run first. Every control field below is Nothing until it assigns
    ''' them, and WithEvents handlers attach at that moment.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form still releases its handle and child controls even
        ' if disposing the component container throws.
        Try
            ' components stays Nothing when the designer has added no non-visual components, hence
            ' the check. They are released only on an explicit Dispose call, never when disposing
            ' is False during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a control to a WithEvents field hooks up every Handles clause for it. Assigning a
    ''' different control unhooks the old one, so replacing one of these at runtime moves its
    ''' handlers to the new control.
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
    Friend WithEvents Reg_40206 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40205 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40204 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40203 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40202 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40201 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Boxes with an N suffix are separate controls from the box of the same number without it.
    ''' Renaming either one breaks any Handles clause or code that refers to it by that name.
    ''' </summary>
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
    Friend WithEvents Reg_40004N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40003N As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40038 As System.Windows.Forms.TextBox
    Friend WithEvents Reg_40038N As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These declarations use bare Button and TextBox. They resolve only through a project-level
    ''' import of System.Windows.Forms, because this file has no Imports statement.
    ''' </summary>
    Friend WithEvents Button38 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Reg_40006N As TextBox
    Friend WithEvents Reg_40006 As TextBox
    Friend WithEvents Button37 As Button
    Friend WithEvents Reg_40037N As TextBox
    Friend WithEvents Reg_40037 As TextBox
End Class
