Imports App = WindowsApplication1.My.MyProject

''' <summary>
''' Label editor tests: adding, removing, reordering and saving labels, and how the saved list
''' rebuilds the panel's task buttons.
''' </summary>
Public Class LabelsTests
    <Fact>
    Public Sub EditedLabels_AreSavedAndRebuildTheTaskButtons()
        Run(Sub()
                ' A "|1" suffix marks a ticked label and "|0" an unticked one, so two of the three
                ' start ticked.
                Start("Alpha|1", "Beta|0", "Old|1")
                Dim main = App.Forms.Form_Main
                main.LabelsToolStripMenuItem.PerformClick()
                Dim labels = App.Forms.Form_Labels
                Dim list = labels.CheckedListBox_Labels
                Assert.True(labels.Visible)
                Assert.Equal("2 selected out of 3", labels.Label_Ticked.Text)
                ' Gamma is appended and ticked at index 3. Adding Alpha again leaves the list at
                ' four items, so a duplicate name is not added.
                For Each name In {"Gamma", "Alpha"}
                    labels.TextBoxLabel.Text = name
                    labels.Button_Add.PerformClick()
                Next
                Assert.Equal({"Alpha", "Beta", "Old", "Gamma"}, list.Items.Cast(Of String))
                Assert.True(list.GetItemChecked(3))
                ' Removing index 2 (Old) leaves Alpha, Beta and Gamma, with Alpha and Gamma
                ' ticked, hence 2 of 3.
                list.SelectedIndex = 2
                labels.Button_Remove.PerformClick()
                ' Selecting an item copies its name into the text box.
                list.SelectedIndex = 1
                Assert.Equal("Beta", labels.TextBoxLabel.Text)
                Assert.Equal("2 selected out of 3", labels.Label_Ticked.Text)
                ' Beta moves up from 1 to 0, then down to 1, then down to 2, and the selection
                ' follows it, giving Alpha, Gamma, Beta.
                labels.Button_Up.PerformClick()
                labels.Button_Down.PerformClick()
                labels.Button_Down.PerformClick()
                Assert.Equal(2, list.SelectedIndex)
                labels.Button_Save.PerformClick()
                ' Save writes one name|flag line per item in list order, then closes the form.
                Assert.Equal({"Alpha|1", "Gamma|1", "Beta|0"}, File.ReadAllLines(Folder & "Labels.csv"))
                ' Only ticked labels get buttons, in order, so Beta gets none and the third button
                ' is blank and hidden.
                Assert.Equal({"Alpha", "Gamma", ""}, {main.RadioButton1.Text, main.RadioButton2.Text, main.RadioButton3.Text})
                Assert.False(main.RadioButton3.Visible)
                Assert.True(labels.IsDisposed)
                main.LabelsToolStripMenuItem.PerformClick()
                list = App.Forms.Form_Labels.CheckedListBox_Labels
                ' Empties the list. Saving then writes an empty file, and no task button stays
                ' visible.
                Do While list.Items.Count > 0
                    list.SelectedIndex = 0
                    App.Forms.Form_Labels.Button_Remove.PerformClick()
                Loop
                App.Forms.Form_Labels.Button_Save.PerformClick()
                Assert.Empty(File.ReadAllLines(Folder & "Labels.csv"))
                Assert.False(main.RadioButton1.Visible)
            End Sub)
    End Sub
End Class
