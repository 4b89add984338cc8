<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        ComboBox1 = New ComboBox()
        TextBox1 = New TextBox()
        TextBox2 = New TextBox()
        Label1 = New Label()
        Label2 = New Label()
        TextBox3 = New TextBox()
        Label3 = New Label()
        Label4 = New Label()
        Label5 = New Label()
        PictureBox1 = New PictureBox()
        Label6 = New Label()
        Button1 = New Button()
        ListBox1 = New ListBox()
        Button2 = New Button()
        Label7 = New Label()
        ComboBox2 = New ComboBox()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' ComboBox1
        ' 
        ComboBox1.BackColor = Color.Bisque
        ComboBox1.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ComboBox1.FormattingEnabled = True
        ComboBox1.Items.AddRange(New Object() {"Canadian Provinces", "Celsius", "Colors", "Common Languages", "Countries", "Days", "Days of the Week", "Dollars", "Fahrenheit", "Integers", "Months", "Time", "Time Military", "Time Zones", "US States", "Weeks", "Years"})
        ComboBox1.Location = New Point(323, 109)
        ComboBox1.Name = "ComboBox1"
        ComboBox1.Size = New Size(466, 28)
        ComboBox1.TabIndex = 2
        ' 
        ' TextBox1
        ' 
        TextBox1.BackColor = SystemColors.GradientInactiveCaption
        TextBox1.Font = New Font("Courier New", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TextBox1.Location = New Point(13, 357)
        TextBox1.Multiline = True
        TextBox1.Name = "TextBox1"
        TextBox1.ScrollBars = ScrollBars.Vertical
        TextBox1.Size = New Size(776, 141)
        TextBox1.TabIndex = 5
        ' 
        ' TextBox2
        ' 
        TextBox2.BackColor = SystemColors.GradientInactiveCaption
        TextBox2.Font = New Font("Courier New", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TextBox2.Location = New Point(323, 189)
        TextBox2.Name = "TextBox2"
        TextBox2.ReadOnly = True
        TextBox2.ScrollBars = ScrollBars.Vertical
        TextBox2.Size = New Size(466, 26)
        TextBox2.TabIndex = 3
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("Zekton Rg", 17F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label1.Location = New Point(8, 78)
        Label1.Name = "Label1"
        Label1.Size = New Size(145, 28)
        Label1.TabIndex = 3
        Label1.Text = "Type of List:"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New Font("Zekton Rg", 17F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label2.Location = New Point(318, 78)
        Label2.Name = "Label2"
        Label2.Size = New Size(248, 28)
        Label2.TabIndex = 4
        Label2.Text = "Pre-Made List Topics:"
        ' 
        ' TextBox3
        ' 
        TextBox3.BackColor = SystemColors.GradientInactiveCaption
        TextBox3.Font = New Font("Courier New", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TextBox3.Location = New Point(323, 266)
        TextBox3.Name = "TextBox3"
        TextBox3.ReadOnly = True
        TextBox3.ScrollBars = ScrollBars.Vertical
        TextBox3.Size = New Size(466, 26)
        TextBox3.TabIndex = 4
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("Zekton Rg", 17F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label3.Location = New Point(13, 312)
        Label3.Name = "Label3"
        Label3.Size = New Size(171, 28)
        Label3.TabIndex = 7
        Label3.Text = "Plain Text List:"
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Font = New Font("Zekton Rg", 17F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label4.Location = New Point(318, 158)
        Label4.Name = "Label4"
        Label4.Size = New Size(183, 28)
        Label4.TabIndex = 8
        Label4.Text = "Preceding Text:"
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Font = New Font("Zekton Rg", 17F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label5.Location = New Point(318, 235)
        Label5.Name = "Label5"
        Label5.Size = New Size(180, 28)
        Label5.TabIndex = 9
        Label5.Text = "Following Text:"
        ' 
        ' PictureBox1
        ' 
        PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), Image)
        PictureBox1.Location = New Point(13, 12)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(395, 68)
        PictureBox1.TabIndex = 10
        PictureBox1.TabStop = False
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Font = New Font("Zekton Rg", 17F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label6.Location = New Point(414, 12)
        Label6.Name = "Label6"
        Label6.Size = New Size(330, 28)
        Label6.TabIndex = 11
        Label6.Text = "by RenriRel"
        ' 
        ' Button1
        ' 
        Button1.BackColor = Color.LimeGreen
        Button1.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Button1.ForeColor = Color.Black
        Button1.Location = New Point(180, 308)
        Button1.Name = "Button1"
        Button1.Size = New Size(128, 37)
        Button1.TabIndex = 12
        Button1.Text = "Generate List"
        Button1.UseVisualStyleBackColor = False
        ' 
        ' ListBox1
        ' 
        ListBox1.BackColor = Color.Bisque
        ListBox1.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ListBox1.FormattingEnabled = True
        ListBox1.ItemHeight = 20
        ListBox1.Items.AddRange(New Object() {"Select List (With Values)", "Select List (With Blank Values)", "Select List (Without Values)", "Unordered List (Bulleted)", "Ordered List (Numbers)", "Ordered List (Capital Letters)", "Ordered List (Lowercase Letters)", "Bulleted List", "CUSTOM LIST"})
        ListBox1.Location = New Point(13, 109)
        ListBox1.Name = "ListBox1"
        ListBox1.Size = New Size(295, 184)
        ListBox1.TabIndex = 13
        ' 
        ' Button2
        ' 
        Button2.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Button2.Location = New Point(492, 49)
        Button2.Name = "Button2"
        Button2.Size = New Size(169, 26)
        Button2.TabIndex = 14
        Button2.Text = "More Free Software"
        Button2.UseVisualStyleBackColor = True
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Font = New Font("Zekton Rg", 17F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label7.Location = New Point(318, 314)
        Label7.Name = "Label7"
        Label7.Size = New Size(260, 28)
        Label7.TabIndex = 20
        Label7.Text = "Manipulate Plain Text:"
        ' 
        ' ComboBox2
        ' 
        ComboBox2.BackColor = Color.Bisque
        ComboBox2.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ComboBox2.FormattingEnabled = True
        ComboBox2.Items.AddRange(New Object() {"Alphabetical Order", "Uppercase", "Lowercase", "Capitalize All Words"})
        ComboBox2.Location = New Point(584, 315)
        ComboBox2.Name = "ComboBox2"
        ComboBox2.Size = New Size(205, 28)
        ComboBox2.TabIndex = 21
        ' 
        ' Form1
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.White
        ClientSize = New Size(801, 510)
        Controls.Add(ComboBox2)
        Controls.Add(Label7)
        Controls.Add(Button2)
        Controls.Add(ListBox1)
        Controls.Add(Button1)
        Controls.Add(Label6)
        Controls.Add(PictureBox1)
        Controls.Add(Label5)
        Controls.Add(Label4)
        Controls.Add(Label3)
        Controls.Add(TextBox3)
        Controls.Add(Label2)
        Controls.Add(Label1)
        Controls.Add(TextBox2)
        Controls.Add(TextBox1)
        Controls.Add(ComboBox1)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "Form1"
        Text = "Swift List Maker"
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents ComboBox2 As ComboBox

End Class
