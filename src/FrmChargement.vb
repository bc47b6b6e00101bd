' Runs a startup splash screen that loads data in numbered steps driven by a timer, then opens the
' main window, in a dark theme if the settings ask for one. Each Timer1 tick moves ProgressBar2
' forward by one, and the bar's new value picks the step. Step 1 creates the settings form out of
' sight. Steps 15 to 19 call loaders on FrmAdd and FormMain in a fixed order, step 20 applies the
' theme, and step 22 shows FormMain and closes the splash. The steps pass nothing between them
' except the bar value and the default form instances, so FrmSettings must exist before the
' loaders and the theme read from it.
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Keeps no fields of its own: ProgressBar2.Value is the only record of how far startup has got, so
''' changing the bar's value from elsewhere skips or repeats steps.
''' </summary>
Public Class FrmChargement
    Private Sub FrmChargement_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Load only starts the timer. All the work happens in later ticks, after Load has
        ' returned, and Timer1 is started nowhere else in this class.
        Me.Timer1.Start()
    End Sub
    '________________________________________________________________________________________________________________________________________________________________
    '__  Timer1_Tick __________________________________________________________________________________________________________________________________________
    '________________________________________________________________________________________________________________________________________________________________
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick adds one and then tests the new value against the step numbers. Because the
        ' values are distinct, at most one block runs per tick. Values with no test (2 to 14, and
        ' 21) are idle ticks that only move the bar. Increment stops at the bar's Maximum, so the
        ' steps up to 22 are reached only if Maximum is at least 22. For example, with Maximum at
        ' 20 the bar would sit at 20 and step 22 would never run.
        ProgressBar2.Increment(1)
        ' Step 1 sets opacity, taskbar and window state before Show so the settings form loads
        ' without appearing. Show runs its Load event and builds the controls that steps 15 and 20
        ' read (TextBox2 and CheckBox6).
        If ProgressBar2.Value = 1 Then
            FrmSettings.Opacity = 0
            FrmSettings.ShowInTaskbar = False
            FrmSettings.WindowState = FormWindowState.Minimized
            FrmSettings.Show()
        End If
        ' Step 15 puts the text of the settings form's TextBox2 into the status line, reading
        ' "Loading the supplier file (…) …", and then calls FrmAdd.C1 on the UI thread.
        If ProgressBar2.Value = 15 Then
            Label7.Text = "Chargement du fichier des fournisseurs (" + FrmSettings.TextBox2.Text + ") ..."
            FrmAdd.C1()
            ' Stopping the timer freezes the bar at 15, so step 16 runs only after Timer1.Start is
            ' called again. The same pause follows each of steps 16 to 19, so each loader is
            ' separated from the next by a restart.
            Timer1.Stop()
        End If
        ' Steps 16 to 19 run C2, C3, C4 and Cgraph in that order, one per resumed tick, moving
        ' between FormMain and FrmAdd. Cgraph is the last loader, after the other three.
        If ProgressBar2.Value = 16 Then
            FormMain.C2()
            Timer1.Stop()
        End If
        If ProgressBar2.Value = 17 Then
            FrmAdd.C3()
            Timer1.Stop()
        End If
        If ProgressBar2.Value = 18 Then
            FrmAdd.C4()
            Timer1.Stop()
        End If
        If ProgressBar2.Value = 19 Then
            FormMain.Cgraph()
            Timer1.Stop()
        End If
        ' Step 20 does not stop the timer, so ticks carry on to 21 (idle) and then 22 with no
        ' further restart. The status line reads "Opening the program …".
        If ProgressBar2.Value = 20 Then
            Label7.Text = "Ouverture du programme ..."
            ' The checkbox must be read before Close. Closing disposes the shown default instance,
            ' and the next use of FrmSettings creates a fresh instance whose controls hold their
            ' designer values, not what was loaded at step 1.
            Dim DarkMode = FrmSettings.CheckBox6.Checked
            FrmSettings.Close()
            ' These three lines act on the new default instance created by touching FrmSettings
            ' after Close. They undo the hidden state from step 1 so the window shows normally
            ' when opened later. Opacity is clamped to the range 0 to 1, so 100 gives full
            ' opacity.
            FrmSettings.Opacity = 100
            FrmSettings.ShowInTaskbar = True
            FrmSettings.WindowState = FormWindowState.Normal
            ' Colors change only when the box was checked. Unchecked, every form keeps its
            ' designer colors, and nothing here switches back to light. The palette is fixed
            ' grays: 30 to 50 for backgrounds, 60 for the tool strip, 80 for buttons, 70 for chart
            ' lines and grids, and 180 to 255 for text.
            If DarkMode = True Then
                ' FormMain is styled here, before it is shown at step 22, so it opens already
                ' dark.
                FormMain.BackColor = Color.FromArgb(40, 40, 40)
                FormMain.toolStrip.BackColor = Color.FromArgb(60, 60, 60)
                FormMain.toolStrip.ForeColor = Color.FromArgb(255, 255, 255)
                FormMain.toolStrip.RenderMode = ToolStripRenderMode.System
                ' Chart1 is themed part by part: the chart itself, its border skin page, the first
                ' chart area with both axes, and the first legend. Only index 0 of ChartAreas and
                ' Legends is darkened.
                FormMain.Chart1.BackColor = Color.FromArgb(30, 30, 30)
                FormMain.Chart1.BorderSkin.PageColor = Color.FromArgb(40, 40, 40)
                FormMain.Chart1.ChartAreas(0).BackColor = Color.FromArgb(40, 40, 40)
                FormMain.Chart1.ChartAreas(0).AxisX.LineColor = Color.FromArgb(70, 70, 70)
                FormMain.Chart1.ChartAreas(0).AxisX.LabelStyle.ForeColor = Color.FromArgb(225, 225, 225)
                FormMain.Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.FromArgb(70, 70, 70)
                FormMain.Chart1.ChartAreas(0).AxisX.MajorTickMark.LineColor = Color.FromArgb(70, 70, 70)
                FormMain.Chart1.ChartAreas(0).AxisY.MajorTickMark.LineColor = Color.FromArgb(70, 70, 70)
                FormMain.Chart1.ChartAreas(0).AxisY.LineColor = Color.FromArgb(70, 70, 70)
                FormMain.Chart1.ChartAreas(0).AxisY.LabelStyle.ForeColor = Color.FromArgb(225, 225, 225)
                FormMain.Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.FromArgb(70, 70, 70)
                FormMain.Chart1.Legends(0).BackColor = Color.FromArgb(30, 30, 30)
                FormMain.Chart1.Legends(0).ForeColor = Color.FromArgb(255, 255, 255)
                FormMain.Chart1.ForeColor = Color.FromArgb(255, 255, 255)
                ' The list and both labels get white text. Label2 and Label1 set only ForeColor
                ' and take their background from FormMain's BackColor above.
                FormMain.ListView1.BackColor = Color.FromArgb(30, 30, 30)
                FormMain.ListView1.ForeColor = Color.FromArgb(255, 255, 255)
                FormMain.Label2.ForeColor = Color.FromArgb(255, 255, 255)
                FormMain.Label1.ForeColor = Color.FromArgb(255, 255, 255)

                ' This is the instance created after Close, so the dark colors land on the
                ' settings window the user opens later, not on the hidden one used during loading.
                ' Panels sit at 30 on a 40 form.
                FrmSettings.BackColor = Color.FromArgb(40, 40, 40)
                FrmSettings.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSettings.panel1.BackColor = Color.FromArgb(30, 30, 30)
                FrmSettings.panel1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSettings.panel2.BackColor = Color.FromArgb(30, 30, 30)
                FrmSettings.panel2.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSettings.panel3.BackColor = Color.FromArgb(30, 30, 30)
                FrmSettings.panel3.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSettings.panel4.BackColor = Color.FromArgb(30, 30, 30)
                FrmSettings.panel4.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSettings.Panel5.BackColor = Color.FromArgb(30, 30, 30)
                FrmSettings.Panel5.ForeColor = Color.FromArgb(225, 225, 225)
                ' Every themed button on every form gets the same five settings: flat style, a
                ' 9-point Segoe UI font, no border, a gray 80 face and light text. Each assignment
                ' builds its own Font object.
                FrmSettings.Button1.FlatStyle = FlatStyle.Flat
                FrmSettings.Button1.Font = New Font("Segoe UI", 9)
                FrmSettings.Button1.FlatAppearance.BorderSize = 0
                FrmSettings.Button1.BackColor = Color.FromArgb(80, 80, 80)
                FrmSettings.Button1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSettings.Button2.FlatStyle = FlatStyle.Flat
                FrmSettings.Button2.Font = New Font("Segoe UI", 9)
                FrmSettings.Button2.FlatAppearance.BorderSize = 0
                FrmSettings.Button2.BackColor = Color.FromArgb(80, 80, 80)
                FrmSettings.Button2.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSettings.Button3.FlatStyle = FlatStyle.Flat
                FrmSettings.Button3.Font = New Font("Segoe UI", 9)
                FrmSettings.Button3.FlatAppearance.BorderSize = 0
                FrmSettings.Button3.BackColor = Color.FromArgb(80, 80, 80)
                FrmSettings.Button3.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSettings.Button4.FlatStyle = FlatStyle.Flat
                FrmSettings.Button4.Font = New Font("Segoe UI", 9)
                FrmSettings.Button4.FlatAppearance.BorderSize = 0
                FrmSettings.Button4.BackColor = Color.FromArgb(80, 80, 80)
                FrmSettings.Button4.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSettings.Button5.FlatStyle = FlatStyle.Flat
                FrmSettings.Button5.Font = New Font("Segoe UI", 9)
                FrmSettings.Button5.FlatAppearance.BorderSize = 0
                FrmSettings.Button5.BackColor = Color.FromArgb(80, 80, 80)
                FrmSettings.Button5.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSettings.Button6.FlatStyle = FlatStyle.Flat
                FrmSettings.Button6.Font = New Font("Segoe UI", 9)
                FrmSettings.Button6.FlatAppearance.BorderSize = 0
                FrmSettings.Button6.BackColor = Color.FromArgb(80, 80, 80)
                FrmSettings.Button6.ForeColor = Color.FromArgb(225, 225, 225)
                ' All four settings text boxes share the form's 40 background, so they show no
                ' contrast with the form.
                FrmSettings.TextBox1.BackColor = Color.FromArgb(40, 40, 40)
                FrmSettings.TextBox1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSettings.TextBox2.BackColor = Color.FromArgb(40, 40, 40)
                FrmSettings.TextBox2.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSettings.TextBox3.BackColor = Color.FromArgb(40, 40, 40)
                FrmSettings.TextBox3.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSettings.TextBox4.BackColor = Color.FromArgb(40, 40, 40)
                FrmSettings.TextBox4.ForeColor = Color.FromArgb(225, 225, 225)
                ' The caption becomes "Appearance: Dark" and is not reset anywhere in this
                ' handler.
                FrmSettings.Label16.Text = "Apparence : Sombre"

                ' FrmEdit and FrmAdd get the same control list and colors. Panels, inputs, trees
                ' and text boxes are at 50 on a 40 form, one step lighter than the background.
                FrmEdit.BackColor = Color.FromArgb(40, 40, 40)
                FrmEdit.Panel1.BackColor = Color.FromArgb(50, 50, 50)
                FrmEdit.ForeColor = Color.FromArgb(225, 225, 225)
                FrmEdit.NumericUpDown1.BackColor = Color.FromArgb(50, 50, 50)
                FrmEdit.NumericUpDown1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmEdit.ComboBox1.BackColor = Color.FromArgb(50, 50, 50)
                FrmEdit.ComboBox1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmEdit.Panel2.BackColor = Color.FromArgb(50, 50, 50)
                FrmEdit.Panel2.ForeColor = Color.FromArgb(225, 225, 225)
                ' Only the calendar drop-down colors are set on the date picker. Its BackColor is
                ' not assigned.
                FrmEdit.DateTimePicker1.CalendarMonthBackground = Color.FromArgb(50, 50, 50)
                FrmEdit.DateTimePicker1.CalendarTitleForeColor = Color.FromArgb(225, 225, 225)
                FrmEdit.DateTimePicker1.CalendarForeColor = Color.FromArgb(225, 225, 225)
                FrmEdit.TreeView1.BackColor = Color.FromArgb(50, 50, 50)
                FrmEdit.TreeView1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmEdit.TreeView2.BackColor = Color.FromArgb(50, 50, 50)
                FrmEdit.TreeView2.ForeColor = Color.FromArgb(225, 225, 225)
                FrmEdit.TextBox1.BackColor = Color.FromArgb(50, 50, 50)
                FrmEdit.TextBox1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmEdit.TextBox2.BackColor = Color.FromArgb(50, 50, 50)
                FrmEdit.TextBox2.ForeColor = Color.FromArgb(225, 225, 225)
                ' Buttons 1 to 6 and 8 are styled on FrmEdit, and the same set on FrmAdd.
                FrmEdit.Button1.FlatStyle = FlatStyle.Flat
                FrmEdit.Button1.Font = New Font("Segoe UI", 9)
                FrmEdit.Button1.FlatAppearance.BorderSize = 0
                FrmEdit.Button1.BackColor = Color.FromArgb(80, 80, 80)
                FrmEdit.Button1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmEdit.Button2.FlatStyle = FlatStyle.Flat
                FrmEdit.Button2.Font = New Font("Segoe UI", 9)
                FrmEdit.Button2.FlatAppearance.BorderSize = 0
                FrmEdit.Button2.BackColor = Color.FromArgb(80, 80, 80)
                FrmEdit.Button2.ForeColor = Color.FromArgb(225, 225, 225)
                FrmEdit.Button3.FlatStyle = FlatStyle.Flat
                FrmEdit.Button3.Font = New Font("Segoe UI", 9)
                FrmEdit.Button3.FlatAppearance.BorderSize = 0
                FrmEdit.Button3.BackColor = Color.FromArgb(80, 80, 80)
                FrmEdit.Button3.ForeColor = Color.FromArgb(225, 225, 225)
                FrmEdit.Button4.FlatStyle = FlatStyle.Flat
                FrmEdit.Button4.Font = New Font("Segoe UI", 9)
                FrmEdit.Button4.FlatAppearance.BorderSize = 0
                FrmEdit.Button4.BackColor = Color.FromArgb(80, 80, 80)
                FrmEdit.Button4.ForeColor = Color.FromArgb(225, 225, 225)
                FrmEdit.Button5.FlatStyle = FlatStyle.Flat
                FrmEdit.Button5.Font = New Font("Segoe UI", 9)
                FrmEdit.Button5.FlatAppearance.BorderSize = 0
                FrmEdit.Button5.BackColor = Color.FromArgb(80, 80, 80)
                FrmEdit.Button5.ForeColor = Color.FromArgb(225, 225, 225)
                FrmEdit.Button6.FlatStyle = FlatStyle.Flat
                FrmEdit.Button6.Font = New Font("Segoe UI", 9)
                FrmEdit.Button6.FlatAppearance.BorderSize = 0
                FrmEdit.Button6.BackColor = Color.FromArgb(80, 80, 80)
                FrmEdit.Button6.ForeColor = Color.FromArgb(225, 225, 225)
                FrmEdit.Button8.FlatStyle = FlatStyle.Flat
                FrmEdit.Button8.Font = New Font("Segoe UI", 9)
                FrmEdit.Button8.FlatAppearance.BorderSize = 0
                FrmEdit.Button8.BackColor = Color.FromArgb(80, 80, 80)
                FrmEdit.Button8.ForeColor = Color.FromArgb(225, 225, 225)

                ' FrmAdd's block matches FrmEdit's line for line, so a change to one form's theme
                ' usually needs the same change in the other.
                FrmAdd.BackColor = Color.FromArgb(40, 40, 40)
                FrmAdd.Panel1.BackColor = Color.FromArgb(50, 50, 50)
                FrmAdd.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.NumericUpDown1.BackColor = Color.FromArgb(50, 50, 50)
                FrmAdd.NumericUpDown1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.ComboBox1.BackColor = Color.FromArgb(50, 50, 50)
                FrmAdd.ComboBox1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.Panel2.BackColor = Color.FromArgb(50, 50, 50)
                FrmAdd.Panel2.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.DateTimePicker1.CalendarMonthBackground = Color.FromArgb(50, 50, 50)
                FrmAdd.DateTimePicker1.CalendarTitleForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.DateTimePicker1.CalendarForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.TreeView1.BackColor = Color.FromArgb(50, 50, 50)
                FrmAdd.TreeView1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.TreeView2.BackColor = Color.FromArgb(50, 50, 50)
                FrmAdd.TreeView2.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.TextBox1.BackColor = Color.FromArgb(50, 50, 50)
                FrmAdd.TextBox1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.TextBox2.BackColor = Color.FromArgb(50, 50, 50)
                FrmAdd.TextBox2.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.Button1.FlatStyle = FlatStyle.Flat
                FrmAdd.Button1.Font = New Font("Segoe UI", 9)
                FrmAdd.Button1.FlatAppearance.BorderSize = 0
                FrmAdd.Button1.BackColor = Color.FromArgb(80, 80, 80)
                FrmAdd.Button1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.Button2.FlatStyle = FlatStyle.Flat
                FrmAdd.Button2.Font = New Font("Segoe UI", 9)
                FrmAdd.Button2.FlatAppearance.BorderSize = 0
                FrmAdd.Button2.BackColor = Color.FromArgb(80, 80, 80)
                FrmAdd.Button2.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.Button3.FlatStyle = FlatStyle.Flat
                FrmAdd.Button3.Font = New Font("Segoe UI", 9)
                FrmAdd.Button3.FlatAppearance.BorderSize = 0
                FrmAdd.Button3.BackColor = Color.FromArgb(80, 80, 80)
                FrmAdd.Button3.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.Button4.FlatStyle = FlatStyle.Flat
                FrmAdd.Button4.Font = New Font("Segoe UI", 9)
                FrmAdd.Button4.FlatAppearance.BorderSize = 0
                FrmAdd.Button4.BackColor = Color.FromArgb(80, 80, 80)
                FrmAdd.Button4.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.Button5.FlatStyle = FlatStyle.Flat
                FrmAdd.Button5.Font = New Font("Segoe UI", 9)
                FrmAdd.Button5.FlatAppearance.BorderSize = 0
                FrmAdd.Button5.BackColor = Color.FromArgb(80, 80, 80)
                FrmAdd.Button5.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.Button6.FlatStyle = FlatStyle.Flat
                FrmAdd.Button6.Font = New Font("Segoe UI", 9)
                FrmAdd.Button6.FlatAppearance.BorderSize = 0
                FrmAdd.Button6.BackColor = Color.FromArgb(80, 80, 80)
                FrmAdd.Button6.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAdd.Button8.FlatStyle = FlatStyle.Flat
                FrmAdd.Button8.Font = New Font("Segoe UI", 9)
                FrmAdd.Button8.FlatAppearance.BorderSize = 0
                FrmAdd.Button8.BackColor = Color.FromArgb(80, 80, 80)
                FrmAdd.Button8.ForeColor = Color.FromArgb(225, 225, 225)

                ' FrmOpen and FrmSave set only the form colors and Stat's text color, with Stat in
                ' a dimmer 180. Child controls without their own colors inherit the form's
                ' BackColor and ForeColor.
                FrmOpen.BackColor = Color.FromArgb(40, 40, 40)
                FrmOpen.Stat.ForeColor = Color.FromArgb(180, 180, 180)
                FrmOpen.ForeColor = Color.FromArgb(225, 225, 225)

                ' Identical to FrmOpen's three lines.
                FrmSave.BackColor = Color.FromArgb(40, 40, 40)
                FrmSave.Stat.ForeColor = Color.FromArgb(180, 180, 180)
                FrmSave.ForeColor = Color.FromArgb(225, 225, 225)

                ' FrmSupprProv, FrmAddProv, FrmAddCateg and FrmAddGrpe reverse the layering: the
                ' form is at 50 and its lists, trees, combo boxes and text boxes sit darker at 40.
                FrmSupprProv.BackColor = Color.FromArgb(50, 50, 50)
                FrmSupprProv.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSupprProv.ListView1.BackColor = Color.FromArgb(40, 40, 40)
                FrmSupprProv.ListView1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSupprProv.Button1.FlatStyle = FlatStyle.Flat
                FrmSupprProv.Button1.Font = New Font("Segoe UI", 9)
                FrmSupprProv.Button1.FlatAppearance.BorderSize = 0
                FrmSupprProv.Button1.BackColor = Color.FromArgb(80, 80, 80)
                FrmSupprProv.Button1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmSupprProv.Button2.FlatStyle = FlatStyle.Flat
                FrmSupprProv.Button2.Font = New Font("Segoe UI", 9)
                FrmSupprProv.Button2.FlatAppearance.BorderSize = 0
                FrmSupprProv.Button2.BackColor = Color.FromArgb(80, 80, 80)
                FrmSupprProv.Button2.ForeColor = Color.FromArgb(225, 225, 225)

                ' Same as FrmSupprProv, plus TextBox1 at 40.
                FrmAddProv.BackColor = Color.FromArgb(50, 50, 50)
                FrmAddProv.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddProv.TextBox1.BackColor = Color.FromArgb(40, 40, 40)
                FrmAddProv.TextBox1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddProv.ListView1.BackColor = Color.FromArgb(40, 40, 40)
                FrmAddProv.ListView1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddProv.Button1.FlatStyle = FlatStyle.Flat
                FrmAddProv.Button1.Font = New Font("Segoe UI", 9)
                FrmAddProv.Button1.FlatAppearance.BorderSize = 0
                FrmAddProv.Button1.BackColor = Color.FromArgb(80, 80, 80)
                FrmAddProv.Button1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddProv.Button2.FlatStyle = FlatStyle.Flat
                FrmAddProv.Button2.Font = New Font("Segoe UI", 9)
                FrmAddProv.Button2.FlatAppearance.BorderSize = 0
                FrmAddProv.Button2.BackColor = Color.FromArgb(80, 80, 80)
                FrmAddProv.Button2.ForeColor = Color.FromArgb(225, 225, 225)

                ' FrmAddCateg and FrmAddGrpe are styled identically: a combo box, a text box, two
                ' trees and two buttons each.
                FrmAddCateg.BackColor = Color.FromArgb(50, 50, 50)
                FrmAddCateg.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddCateg.ComboBox1.BackColor = Color.FromArgb(40, 40, 40)
                FrmAddCateg.ComboBox1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddCateg.TextBox1.BackColor = Color.FromArgb(40, 40, 40)
                FrmAddCateg.TextBox1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddCateg.TreeView1.BackColor = Color.FromArgb(40, 40, 40)
                FrmAddCateg.TreeView1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddCateg.TreeView2.BackColor = Color.FromArgb(40, 40, 40)
                FrmAddCateg.TreeView2.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddCateg.Button1.FlatStyle = FlatStyle.Flat
                FrmAddCateg.Button1.Font = New Font("Segoe UI", 9)
                FrmAddCateg.Button1.FlatAppearance.BorderSize = 0
                FrmAddCateg.Button1.BackColor = Color.FromArgb(80, 80, 80)
                FrmAddCateg.Button1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddCateg.Button2.FlatStyle = FlatStyle.Flat
                FrmAddCateg.Button2.Font = New Font("Segoe UI", 9)
                FrmAddCateg.Button2.FlatAppearance.BorderSize = 0
                FrmAddCateg.Button2.BackColor = Color.FromArgb(80, 80, 80)
                FrmAddCateg.Button2.ForeColor = Color.FromArgb(225, 225, 225)

                FrmAddGrpe.BackColor = Color.FromArgb(50, 50, 50)
                FrmAddGrpe.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddGrpe.ComboBox1.BackColor = Color.FromArgb(40, 40, 40)
                FrmAddGrpe.ComboBox1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddGrpe.TextBox1.BackColor = Color.FromArgb(40, 40, 40)
                FrmAddGrpe.TextBox1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddGrpe.TreeView1.BackColor = Color.FromArgb(40, 40, 40)
                FrmAddGrpe.TreeView1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddGrpe.TreeView2.BackColor = Color.FromArgb(40, 40, 40)
                FrmAddGrpe.TreeView2.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddGrpe.Button1.FlatStyle = FlatStyle.Flat
                FrmAddGrpe.Button1.Font = New Font("Segoe UI", 9)
                FrmAddGrpe.Button1.FlatAppearance.BorderSize = 0
                FrmAddGrpe.Button1.BackColor = Color.FromArgb(80, 80, 80)
                FrmAddGrpe.Button1.ForeColor = Color.FromArgb(225, 225, 225)
                FrmAddGrpe.Button2.FlatStyle = FlatStyle.Flat
                FrmAddGrpe.Button2.Font = New Font("Segoe UI", 9)
                FrmAddGrpe.Button2.FlatAppearance.BorderSize = 0
                FrmAddGrpe.Button2.BackColor = Color.FromArgb(80, 80, 80)
                FrmAddGrpe.Button2.ForeColor = Color.FromArgb(225, 225, 225)
            End If
        End If
        ' Step 22 comes two ticks after step 20, because 21 is idle. FormMain is set up, themed
        ' and shown before the splash closes itself.
        If ProgressBar2.Value = 22 Then
            ' seti runs before Show, so whatever it sets on FormMain is in place when the window
            ' first appears.
            FormMain.seti()
            FormMain.Show()
            ' Close comes after FormMain.Show, so another window is already open when the splash
            ' goes.
            Me.Close()
        End If
    End Sub
End Class
