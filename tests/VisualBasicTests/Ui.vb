Imports System.Reflection
Imports System.Threading
Imports NUnit.Framework

<Assembly: Apartment(ApartmentState.STA)>

''' <summary>
''' Drives a program's form as a user does: it types into boxes, clicks buttons, waits while the
''' form works, and closes every message box, keeping its text.
''' </summary>
Public NotInheritable Class Ui
    Implements IDisposable

    Public ReadOnly Form As Form
    Public ReadOnly MessageBoxes As New List(Of String)
    Private ReadOnly Closer As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Sub New(ByVal TheForm As Form)
        Form = TheForm
        AddHandler Closer.Tick, AddressOf CloseMessageBoxes
        Closer.Start()
        Form.Show()
        Application.DoEvents()
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each Box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToArray()
            MessageBoxes.Add(CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
            Box.Close()
        Next
    End Sub

    Public Function [Get](Of T As Control)(ByVal Name As String) As T
        Return CType(Form.Controls.Find(Name, True).Single(), T)
    End Function

    Public Function Text(ByVal Name As String) As String
        Return [Get](Of Control)(Name).Text
    End Function

    Public Sub Type(ByVal Name As String, ByVal Value As String)
        [Get](Of Control)(Name).Text = Value
    End Sub

    ''' <summary>
    ''' Types the text over the combo box's text, as a user does at the keyboard: each character
    ''' reaches its edit box (under Mono, the field textbox_ctrl) as a WM_CHAR message.
    ''' </summary>
    Public Sub TypeIntoComboBox(ByVal Name As String, ByVal Typed As String)
        Dim Edit As TextBox = CType(GetType(ComboBox).GetField("textbox_ctrl", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue([Get](Of ComboBox)(Name)), TextBox)
        Edit.Focus()
        Edit.SelectAll()
        Dim WndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each Key As Char In Typed
            WndProc.Invoke(Edit, New Object() {Message.Create(Edit.Handle, &H102, New IntPtr(AscW(Key)), IntPtr.Zero)})
        Next
        Application.DoEvents()
    End Sub

    Public Sub Click(ByVal Name As String)
        [Get](Of Button)(Name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Types the address into the four IP boxes and asks for the module information.
    ''' </summary>
    Public Sub Connect(ByVal Address As String)
        Dim Parts() As String = Address.Split("."c)
        For i As Integer = 0 To 3
            Type("TB_IPAddress_" & i, Parts(i))
        Next
        Click("B_GetModuleInformation")
    End Sub

    ''' <summary>
    ''' Checks what "Get module information" shows of the stand-in's module and its shipped
    ''' transducer table, then chooses the second type and checks its details.
    ''' </summary>
    Public Sub CheckModuleInformation()
        Assert.That(Text("L_MXModuleIdentifier"), [Is].EqualTo("MX3701-8-ABC"))
        Assert.That(Text("L_NbrOfTransducerType"), [Is].EqualTo("3"))
        Dim Types As ComboBox = [Get](Of ComboBox)("CB_TransducerType")
        Assert.That(Types.Items.Cast(Of Object)().Select(Function(i) i.ToString()), [Is].EqualTo({"Half bridge 2 mm", "LVDT 10 mm", "LVDT 50 mm"}))
        Assert.That(Text("TB_TransducerTypeInfo"), Does.Contain("Half bridge 2 mm").And.Contain("10000 Hz").And.Contain("+/-2 mm"))
        Types.SelectedIndex = 1
        Application.DoEvents()
        Assert.That(Text("TB_TransducerTypeInfo"), Does.Contain("Transducer Selection Index : 1").And.Contain("LVDT 10 mm").And.Contain("+/-10 mm"))
    End Sub

    ''' <summary>
    ''' Lets the form work until the condition holds; False when it did not within the time.
    ''' </summary>
    Public Function WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Double = 10) As Boolean
        Dim EndTime As DateTime = DateTime.Now.AddSeconds(Seconds)
        While DateTime.Now < EndTime
            Application.DoEvents()
            If Condition() Then Return True
            Thread.Sleep(10)
        End While
        Return Condition()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Application.DoEvents()
        Closer.Dispose()
        Form.Dispose()
    End Sub
End Class
