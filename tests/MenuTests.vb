Imports System.Reflection

Public Class MenuTests
    ' The user's pick in FontDialog1 / ColorDialog1, given without showing the dialog: Mono's
    ' CommonDialog.ShowDialog shows its form only if RunDialog returns True, else returns the
    ' form's DialogResult (.NET has no such form and returns OK for True).
    Private Shared Function Accept(d As CommonDialog) As Boolean
        ' The ?. operator yields Nothing when the runtime has no "form" field, and that case takes
        ' the True path.
        Dim f = CType(GetType(CommonDialog).GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(d), Form)
        If f Is Nothing Then Return True
        f.DialogResult = DialogResult.OK
        Return False
    End Function

    ''' <summary>
    ''' Makes one fixed choice: a 14-point generic serif font, bold and underlined, in red. These
    ''' are the values wants(0) expects in boxes 1, 2, 3 and 7, where "Bold, Underline" is the
    ''' combined FontStyle as text.
    ''' </summary>
    Private Class PickedFont
        Inherits FontDialog
        Protected Overrides Function RunDialog(hWndOwner As IntPtr) As Boolean
            Font = New Font(FontFamily.GenericSerif, 14, FontStyle.Bold Or FontStyle.Underline)
            Color = Color.Red
            Return Accept(Me)
        End Function
    End Class

    Private Class PickedColor
        Inherits ColorDialog
        ''' <summary>
        ''' Set by the test before each run, so one dialog instance can return the colour for that
        ''' run's kind.
        ''' </summary>
        Public Pick As Color
        Protected Overrides Function RunDialog(hwndOwner As IntPtr) As Boolean
            Color = Pick
            Return Accept(Me)
        End Function
    End Class

    ' Style prefix, the menu items of its layers, its Font / shadow "#" / outline "#" buttons, the tab that holds them.
    Private Shared ReadOnly Groups As (Prefix As String, Items As String(), Buttons As String(), Tab As String)() = {
        ("Conf", {"Pic4"}, {"Button8", "Button16", "Button52"}, "TabPage2"),
        ("My", {"Pic5"}, {"My_Button1", "My_Button2", "My_Button3"}, "TabPage21"),
        ("Ur", {"Pic6"}, {"Button15", "Button17", "Button34"}, "TabPage2"),
        ("Rig", {"Pic51", "Pic26", "Pic27"}, {"Button57", "Button59", "Button69"}, "TabPage32"),
        ("Qth", {"Pic53", "Pic28", "Pic29"}, {"Button58", "Button60", "Button70"}, "TabPage32"),
        ("H1", {"Pic33"}, {"HQ1_Button1", "HQ1_Button2", "HQ1_Button3"}, "TabPage22"),
        ("H2", {"Pic36"}, {"HQ2_Button1", "HQ2_Button2", "HQ2_Button3"}, "TabPage22"),
        ("F1", {"Pic38"}, {"Button30", "Button29", "Button67"}, "TabPage3")}

    ''' <summary>
    ''' For each group, the test clicks the "a" item of each layer, then the b, c and d items and
    ''' the three buttons. After each action, only the listed boxes of that group may change.
    ''' </summary>
    <Fact>
    Public Sub EachGroupsItemsAndButtonsWriteOnlyItsOwnStyleBoxes()
        Ui.Run(Sub()
                   ' Produces 90 boxes, ordered by prefix and then by number 1 to 9. Index i is
                   ' therefore box i Mod 9 + 1 of prefix i \ 9; for example, i = 20 is Ur's box 3.
                   Dim boxes = (From p In Groups.Select(Function(x) x.Prefix).Concat({"ALL", "Rem"}), i In Enumerable.Range(1, 9)
                                Select CType(Ui.Field(F1, "_" & p & "_TextBox" & i), TextBox)).ToArray()
                   Dim keep = boxes.Select(Function(b) (b.Text, b.BackColor)).ToArray()
                   Dim layout = (F1.Size, F1.CheckBox15.Checked, Tab:=F1.TabControl1.Bounds, TabOn:=F1.TabControl1.Visible, F1.TabControl1.SelectedIndex, Box:=F1.GroupBox10.Bounds, BoxOn:=F1.GroupBox10.Visible)
                   Dim fontDlg = F1.FontDialog1, colorDlg = F1.ColorDialog1, picked As New PickedColor
                   ' What b, c and d write into the group's boxes (c and d: hex names the handlers turn into known names).
                   Dim picks = {Color.Empty, Color.FromArgb(255, 255, 128, 128), Color.FromArgb(255, 128, 0, 255)}
                   ' The expected font name is computed the same way PickedFont makes its choice,
                   ' so it follows whatever family the system maps to GenericSerif.
                   Dim wants = {New Dictionary(Of Integer, String) From {{1, New Font(FontFamily.GenericSerif, 14).Name}, {2, 14.ToString}, {3, "Red"}, {4, "True"}, {5, "False"}, {6, "True"}, {7, "Bold, Underline"}},
                                New Dictionary(Of Integer, String) From {{8, "Orange"}}, New Dictionary(Of Integer, String) From {{9, "Purple"}}}
                   F1.FontDialog1 = New PickedFont
                   F1.ColorDialog1 = picked
                   Try
                       For Each g In Groups
                           Dim runs As New List(Of (Name As String, Kind As Integer, Run As Action))
                           For Each it In g.Items
                               ' The "a" item must select the group's tab. Both sides carry the
                               ' item name, so a failure shows which item it was.
                               CType(Ui.Field(F1, it & "a"), ToolStripMenuItem).PerformClick()
                               Assert.Equal(it & "a " & g.Tab, it & "a " & F1.TabControl1.SelectedTab.Name)
                               For k = 0 To 2
                                   ' "bcd"(k) is the k-th character, so the items are named like
                                   ' Pic4b, Pic4c and Pic4d, and kind k matches the Font, shadow
                                   ' and outline buttons in that order.
                                   Dim item = CType(Ui.Field(F1, it & "bcd"(k)), ToolStripMenuItem)
                                   runs.Add((it & "bcd"(k), k, Sub() item.PerformClick()))
                               Next
                           Next
                           For k = 0 To 2
                               Dim btn = CType(Ui.Field(F1, "_" & g.Buttons(k)), Button)
                               ' The buttons are reached through Control's protected OnMouseClick,
                               ' the same way Ui.Click does it.
                               runs.Add((btn.Name, k, Sub() GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).
                                                          Invoke(btn, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})))
                           Next
                           For Each r In runs
                               ' Because boxes 3, 7, 8 and 9 start each run as "x", a stray write
                               ' to them shows up even if it repeats their old text.
                               For i = 0 To boxes.Length - 1 ' boxes 3, 7, 8, 9 get a mark the handlers never write
                                   Dim n = i Mod 9 + 1
                                   boxes(i).Text = If(n = 3 OrElse n >= 7, "x", keep(i).Text)
                               Next
                               Dim before = boxes.Select(Function(b) b.Text).ToArray()
                               picked.Pick = picks(r.Kind)
                               r.Run()
                               For i = 0 To boxes.Length - 1
                                   ' A box of this group whose number is in wants(kind) must hold
                                   ' the wanted text, and every other box must be unchanged. For
                                   ' example, in Ur's run of kind 1, Ur's box 8 must read "Orange"
                                   ' while Conf's box 8 stays "x".
                                   Dim want = If(boxes(i).Name.StartsWith(g.Prefix & "_") AndAlso wants(r.Kind).ContainsKey(i Mod 9 + 1), wants(r.Kind)(i Mod 9 + 1), before(i))
                                   Assert.Equal(r.Name & " " & boxes(i).Name & "=" & want, r.Name & " " & boxes(i).Name & "=" & boxes(i).Text)
                               Next
                           Next
                       Next
                       ' Pic37a is not in Groups and is only checked for the tab it selects.
                       CType(Ui.Field(F1, "Pic37a"), ToolStripMenuItem).PerformClick()
                       Assert.Equal("TabPage21", F1.TabControl1.SelectedTab.Name)
                   Finally
                       ' Puts back the texts, colours, dialogs and layout saved before the runs.
                       For i = 0 To boxes.Length - 1
                           boxes(i).Text = keep(i).Text
                           boxes(i).BackColor = keep(i).BackColor
                       Next
                       F1.FontDialog1 = fontDlg
                       F1.ColorDialog1 = colorDlg
                       F1.Size = layout.Size
                       F1.CheckBox15.Checked = layout.Checked
                       F1.TabControl1.Bounds = layout.Tab
                       F1.TabControl1.Visible = layout.TabOn
                       F1.TabControl1.SelectedIndex = layout.SelectedIndex
                       F1.GroupBox10.Bounds = layout.Box
                       F1.GroupBox10.Visible = layout.BoxOn
                   End Try
               End Sub)
    End Sub
End Class
