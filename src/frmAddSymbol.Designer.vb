<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddSymbol
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblHint = New System.Windows.Forms.Label
        Me.btnSymbol1 = New System.Windows.Forms.Button
        Me.btnSymbol2 = New System.Windows.Forms.Button
        Me.btnSymbol3 = New System.Windows.Forms.Button
        Me.btnSymbol4 = New System.Windows.Forms.Button
        Me.btnSymbol5 = New System.Windows.Forms.Button
        Me.btnSymbol6 = New System.Windows.Forms.Button
        Me.btnSymbol7 = New System.Windows.Forms.Button
        Me.btnSymbol8 = New System.Windows.Forms.Button
        Me.btnSymbol9 = New System.Windows.Forms.Button
        Me.btnSymbol10 = New System.Windows.Forms.Button
        Me.btnSymbol11 = New System.Windows.Forms.Button
        Me.btnSymbol12 = New System.Windows.Forms.Button
        Me.btnSymbol13 = New System.Windows.Forms.Button
        Me.btnSymbol14 = New System.Windows.Forms.Button
        Me.btnSymbol15 = New System.Windows.Forms.Button
        Me.btnSymbol16 = New System.Windows.Forms.Button
        Me.btnSymbol17 = New System.Windows.Forms.Button
        Me.btnSymbol18 = New System.Windows.Forms.Button
        Me.btnSymbol19 = New System.Windows.Forms.Button
        Me.btnSymbol20 = New System.Windows.Forms.Button
        Me.btnSymbol21 = New System.Windows.Forms.Button
        Me.btnSymbol22 = New System.Windows.Forms.Button
        Me.btnSymbol23 = New System.Windows.Forms.Button
        Me.btnSymbol24 = New System.Windows.Forms.Button
        Me.btnSymbol25 = New System.Windows.Forms.Button
        Me.btnSymbol26 = New System.Windows.Forms.Button
        Me.btnSymbol27 = New System.Windows.Forms.Button
        Me.btnSymbol28 = New System.Windows.Forms.Button
        Me.btnSymbol29 = New System.Windows.Forms.Button
        Me.btnSymbol30 = New System.Windows.Forms.Button
        Me.btnSymbol31 = New System.Windows.Forms.Button
        Me.btnSymbol32 = New System.Windows.Forms.Button
        Me.btnSymbol33 = New System.Windows.Forms.Button
        Me.btnSymbol34 = New System.Windows.Forms.Button
        Me.btnSymbol35 = New System.Windows.Forms.Button
        Me.btnSymbol36 = New System.Windows.Forms.Button
        Me.btnSymbol37 = New System.Windows.Forms.Button
        Me.btnSymbol38 = New System.Windows.Forms.Button
        Me.btnSymbol39 = New System.Windows.Forms.Button
        Me.btnSymbol40 = New System.Windows.Forms.Button
        Me.Close_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblHint
        '
        Me.lblHint.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHint.Location = New System.Drawing.Point(15, 10)
        Me.lblHint.Size = New System.Drawing.Size(470, 30)
        Me.lblHint.Text = "Click a letter to type it where you were typing."
        Me.lblHint.Name = "lblHint"
        '
        'btnSymbol1
        '
        Me.btnSymbol1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol1.Location = New System.Drawing.Point(15, 45)
        Me.btnSymbol1.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol1.Text = "á"
        Me.btnSymbol1.UseVisualStyleBackColor = True
        Me.btnSymbol1.Name = "btnSymbol1"
        '
        'btnSymbol2
        '
        Me.btnSymbol2.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol2.Location = New System.Drawing.Point(62, 45)
        Me.btnSymbol2.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol2.Text = "é"
        Me.btnSymbol2.UseVisualStyleBackColor = True
        Me.btnSymbol2.Name = "btnSymbol2"
        '
        'btnSymbol3
        '
        Me.btnSymbol3.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol3.Location = New System.Drawing.Point(109, 45)
        Me.btnSymbol3.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol3.Text = "í"
        Me.btnSymbol3.UseVisualStyleBackColor = True
        Me.btnSymbol3.Name = "btnSymbol3"
        '
        'btnSymbol4
        '
        Me.btnSymbol4.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol4.Location = New System.Drawing.Point(156, 45)
        Me.btnSymbol4.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol4.Text = "ó"
        Me.btnSymbol4.UseVisualStyleBackColor = True
        Me.btnSymbol4.Name = "btnSymbol4"
        '
        'btnSymbol5
        '
        Me.btnSymbol5.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol5.Location = New System.Drawing.Point(203, 45)
        Me.btnSymbol5.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol5.Text = "ú"
        Me.btnSymbol5.UseVisualStyleBackColor = True
        Me.btnSymbol5.Name = "btnSymbol5"
        '
        'btnSymbol6
        '
        Me.btnSymbol6.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol6.Location = New System.Drawing.Point(250, 45)
        Me.btnSymbol6.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol6.Text = "ñ"
        Me.btnSymbol6.UseVisualStyleBackColor = True
        Me.btnSymbol6.Name = "btnSymbol6"
        '
        'btnSymbol7
        '
        Me.btnSymbol7.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol7.Location = New System.Drawing.Point(297, 45)
        Me.btnSymbol7.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol7.Text = "ü"
        Me.btnSymbol7.UseVisualStyleBackColor = True
        Me.btnSymbol7.Name = "btnSymbol7"
        '
        'btnSymbol8
        '
        Me.btnSymbol8.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol8.Location = New System.Drawing.Point(344, 45)
        Me.btnSymbol8.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol8.Text = "¿"
        Me.btnSymbol8.UseVisualStyleBackColor = True
        Me.btnSymbol8.Name = "btnSymbol8"
        '
        'btnSymbol9
        '
        Me.btnSymbol9.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol9.Location = New System.Drawing.Point(391, 45)
        Me.btnSymbol9.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol9.Text = "¡"
        Me.btnSymbol9.UseVisualStyleBackColor = True
        Me.btnSymbol9.Name = "btnSymbol9"
        '
        'btnSymbol10
        '
        Me.btnSymbol10.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol10.Location = New System.Drawing.Point(438, 45)
        Me.btnSymbol10.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol10.Text = "à"
        Me.btnSymbol10.UseVisualStyleBackColor = True
        Me.btnSymbol10.Name = "btnSymbol10"
        '
        'btnSymbol11
        '
        Me.btnSymbol11.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol11.Location = New System.Drawing.Point(15, 92)
        Me.btnSymbol11.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol11.Text = "è"
        Me.btnSymbol11.UseVisualStyleBackColor = True
        Me.btnSymbol11.Name = "btnSymbol11"
        '
        'btnSymbol12
        '
        Me.btnSymbol12.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol12.Location = New System.Drawing.Point(62, 92)
        Me.btnSymbol12.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol12.Text = "ì"
        Me.btnSymbol12.UseVisualStyleBackColor = True
        Me.btnSymbol12.Name = "btnSymbol12"
        '
        'btnSymbol13
        '
        Me.btnSymbol13.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol13.Location = New System.Drawing.Point(109, 92)
        Me.btnSymbol13.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol13.Text = "ò"
        Me.btnSymbol13.UseVisualStyleBackColor = True
        Me.btnSymbol13.Name = "btnSymbol13"
        '
        'btnSymbol14
        '
        Me.btnSymbol14.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol14.Location = New System.Drawing.Point(156, 92)
        Me.btnSymbol14.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol14.Text = "ù"
        Me.btnSymbol14.UseVisualStyleBackColor = True
        Me.btnSymbol14.Name = "btnSymbol14"
        '
        'btnSymbol15
        '
        Me.btnSymbol15.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol15.Location = New System.Drawing.Point(203, 92)
        Me.btnSymbol15.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol15.Text = "â"
        Me.btnSymbol15.UseVisualStyleBackColor = True
        Me.btnSymbol15.Name = "btnSymbol15"
        '
        'btnSymbol16
        '
        Me.btnSymbol16.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol16.Location = New System.Drawing.Point(250, 92)
        Me.btnSymbol16.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol16.Text = "ê"
        Me.btnSymbol16.UseVisualStyleBackColor = True
        Me.btnSymbol16.Name = "btnSymbol16"
        '
        'btnSymbol17
        '
        Me.btnSymbol17.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol17.Location = New System.Drawing.Point(297, 92)
        Me.btnSymbol17.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol17.Text = "î"
        Me.btnSymbol17.UseVisualStyleBackColor = True
        Me.btnSymbol17.Name = "btnSymbol17"
        '
        'btnSymbol18
        '
        Me.btnSymbol18.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol18.Location = New System.Drawing.Point(344, 92)
        Me.btnSymbol18.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol18.Text = "ô"
        Me.btnSymbol18.UseVisualStyleBackColor = True
        Me.btnSymbol18.Name = "btnSymbol18"
        '
        'btnSymbol19
        '
        Me.btnSymbol19.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol19.Location = New System.Drawing.Point(391, 92)
        Me.btnSymbol19.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol19.Text = "û"
        Me.btnSymbol19.UseVisualStyleBackColor = True
        Me.btnSymbol19.Name = "btnSymbol19"
        '
        'btnSymbol20
        '
        Me.btnSymbol20.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol20.Location = New System.Drawing.Point(438, 92)
        Me.btnSymbol20.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol20.Text = "ç"
        Me.btnSymbol20.UseVisualStyleBackColor = True
        Me.btnSymbol20.Name = "btnSymbol20"
        '
        'btnSymbol21
        '
        Me.btnSymbol21.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol21.Location = New System.Drawing.Point(15, 139)
        Me.btnSymbol21.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol21.Text = "ë"
        Me.btnSymbol21.UseVisualStyleBackColor = True
        Me.btnSymbol21.Name = "btnSymbol21"
        '
        'btnSymbol22
        '
        Me.btnSymbol22.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol22.Location = New System.Drawing.Point(62, 139)
        Me.btnSymbol22.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol22.Text = "ï"
        Me.btnSymbol22.UseVisualStyleBackColor = True
        Me.btnSymbol22.Name = "btnSymbol22"
        '
        'btnSymbol23
        '
        Me.btnSymbol23.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol23.Location = New System.Drawing.Point(109, 139)
        Me.btnSymbol23.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol23.Text = "ä"
        Me.btnSymbol23.UseVisualStyleBackColor = True
        Me.btnSymbol23.Name = "btnSymbol23"
        '
        'btnSymbol24
        '
        Me.btnSymbol24.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol24.Location = New System.Drawing.Point(156, 139)
        Me.btnSymbol24.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol24.Text = "ö"
        Me.btnSymbol24.UseVisualStyleBackColor = True
        Me.btnSymbol24.Name = "btnSymbol24"
        '
        'btnSymbol25
        '
        Me.btnSymbol25.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol25.Location = New System.Drawing.Point(203, 139)
        Me.btnSymbol25.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol25.Text = "ß"
        Me.btnSymbol25.UseVisualStyleBackColor = True
        Me.btnSymbol25.Name = "btnSymbol25"
        '
        'btnSymbol26
        '
        Me.btnSymbol26.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol26.Location = New System.Drawing.Point(250, 139)
        Me.btnSymbol26.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol26.Text = "œ"
        Me.btnSymbol26.UseVisualStyleBackColor = True
        Me.btnSymbol26.Name = "btnSymbol26"
        '
        'btnSymbol27
        '
        Me.btnSymbol27.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol27.Location = New System.Drawing.Point(297, 139)
        Me.btnSymbol27.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol27.Text = "Á"
        Me.btnSymbol27.UseVisualStyleBackColor = True
        Me.btnSymbol27.Name = "btnSymbol27"
        '
        'btnSymbol28
        '
        Me.btnSymbol28.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol28.Location = New System.Drawing.Point(344, 139)
        Me.btnSymbol28.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol28.Text = "É"
        Me.btnSymbol28.UseVisualStyleBackColor = True
        Me.btnSymbol28.Name = "btnSymbol28"
        '
        'btnSymbol29
        '
        Me.btnSymbol29.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol29.Location = New System.Drawing.Point(391, 139)
        Me.btnSymbol29.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol29.Text = "Í"
        Me.btnSymbol29.UseVisualStyleBackColor = True
        Me.btnSymbol29.Name = "btnSymbol29"
        '
        'btnSymbol30
        '
        Me.btnSymbol30.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol30.Location = New System.Drawing.Point(438, 139)
        Me.btnSymbol30.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol30.Text = "Ó"
        Me.btnSymbol30.UseVisualStyleBackColor = True
        Me.btnSymbol30.Name = "btnSymbol30"
        '
        'btnSymbol31
        '
        Me.btnSymbol31.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol31.Location = New System.Drawing.Point(15, 186)
        Me.btnSymbol31.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol31.Text = "Ú"
        Me.btnSymbol31.UseVisualStyleBackColor = True
        Me.btnSymbol31.Name = "btnSymbol31"
        '
        'btnSymbol32
        '
        Me.btnSymbol32.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol32.Location = New System.Drawing.Point(62, 186)
        Me.btnSymbol32.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol32.Text = "Ñ"
        Me.btnSymbol32.UseVisualStyleBackColor = True
        Me.btnSymbol32.Name = "btnSymbol32"
        '
        'btnSymbol33
        '
        Me.btnSymbol33.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol33.Location = New System.Drawing.Point(109, 186)
        Me.btnSymbol33.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol33.Text = "Ü"
        Me.btnSymbol33.UseVisualStyleBackColor = True
        Me.btnSymbol33.Name = "btnSymbol33"
        '
        'btnSymbol34
        '
        Me.btnSymbol34.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol34.Location = New System.Drawing.Point(156, 186)
        Me.btnSymbol34.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol34.Text = "À"
        Me.btnSymbol34.UseVisualStyleBackColor = True
        Me.btnSymbol34.Name = "btnSymbol34"
        '
        'btnSymbol35
        '
        Me.btnSymbol35.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol35.Location = New System.Drawing.Point(203, 186)
        Me.btnSymbol35.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol35.Text = "È"
        Me.btnSymbol35.UseVisualStyleBackColor = True
        Me.btnSymbol35.Name = "btnSymbol35"
        '
        'btnSymbol36
        '
        Me.btnSymbol36.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol36.Location = New System.Drawing.Point(250, 186)
        Me.btnSymbol36.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol36.Text = "Ç"
        Me.btnSymbol36.UseVisualStyleBackColor = True
        Me.btnSymbol36.Name = "btnSymbol36"
        '
        'btnSymbol37
        '
        Me.btnSymbol37.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol37.Location = New System.Drawing.Point(297, 186)
        Me.btnSymbol37.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol37.Text = "Ä"
        Me.btnSymbol37.UseVisualStyleBackColor = True
        Me.btnSymbol37.Name = "btnSymbol37"
        '
        'btnSymbol38
        '
        Me.btnSymbol38.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol38.Location = New System.Drawing.Point(344, 186)
        Me.btnSymbol38.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol38.Text = "Ö"
        Me.btnSymbol38.UseVisualStyleBackColor = True
        Me.btnSymbol38.Name = "btnSymbol38"
        '
        'btnSymbol39
        '
        Me.btnSymbol39.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol39.Location = New System.Drawing.Point(391, 186)
        Me.btnSymbol39.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol39.Text = "«"
        Me.btnSymbol39.UseVisualStyleBackColor = True
        Me.btnSymbol39.Name = "btnSymbol39"
        '
        'btnSymbol40
        '
        Me.btnSymbol40.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSymbol40.Location = New System.Drawing.Point(438, 186)
        Me.btnSymbol40.Size = New System.Drawing.Size(44, 44)
        Me.btnSymbol40.Text = "»"
        Me.btnSymbol40.UseVisualStyleBackColor = True
        Me.btnSymbol40.Name = "btnSymbol40"
        '
        'Close_Button
        '
        Me.Close_Button.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Close_Button.Location = New System.Drawing.Point(340, 240)
        Me.Close_Button.Size = New System.Drawing.Size(140, 40)
        Me.Close_Button.Text = "Close"
        Me.Close_Button.UseVisualStyleBackColor = True
        Me.Close_Button.Name = "Close_Button"
        '
        'frmAddSymbol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 290)
        Me.Controls.Add(Me.Close_Button)
        Me.Controls.Add(Me.btnSymbol40)
        Me.Controls.Add(Me.btnSymbol39)
        Me.Controls.Add(Me.btnSymbol38)
        Me.Controls.Add(Me.btnSymbol37)
        Me.Controls.Add(Me.btnSymbol36)
        Me.Controls.Add(Me.btnSymbol35)
        Me.Controls.Add(Me.btnSymbol34)
        Me.Controls.Add(Me.btnSymbol33)
        Me.Controls.Add(Me.btnSymbol32)
        Me.Controls.Add(Me.btnSymbol31)
        Me.Controls.Add(Me.btnSymbol30)
        Me.Controls.Add(Me.btnSymbol29)
        Me.Controls.Add(Me.btnSymbol28)
        Me.Controls.Add(Me.btnSymbol27)
        Me.Controls.Add(Me.btnSymbol26)
        Me.Controls.Add(Me.btnSymbol25)
        Me.Controls.Add(Me.btnSymbol24)
        Me.Controls.Add(Me.btnSymbol23)
        Me.Controls.Add(Me.btnSymbol22)
        Me.Controls.Add(Me.btnSymbol21)
        Me.Controls.Add(Me.btnSymbol20)
        Me.Controls.Add(Me.btnSymbol19)
        Me.Controls.Add(Me.btnSymbol18)
        Me.Controls.Add(Me.btnSymbol17)
        Me.Controls.Add(Me.btnSymbol16)
        Me.Controls.Add(Me.btnSymbol15)
        Me.Controls.Add(Me.btnSymbol14)
        Me.Controls.Add(Me.btnSymbol13)
        Me.Controls.Add(Me.btnSymbol12)
        Me.Controls.Add(Me.btnSymbol11)
        Me.Controls.Add(Me.btnSymbol10)
        Me.Controls.Add(Me.btnSymbol9)
        Me.Controls.Add(Me.btnSymbol8)
        Me.Controls.Add(Me.btnSymbol7)
        Me.Controls.Add(Me.btnSymbol6)
        Me.Controls.Add(Me.btnSymbol5)
        Me.Controls.Add(Me.btnSymbol4)
        Me.Controls.Add(Me.btnSymbol3)
        Me.Controls.Add(Me.btnSymbol2)
        Me.Controls.Add(Me.btnSymbol1)
        Me.Controls.Add(Me.lblHint)
        Me.Name = "frmAddSymbol"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add a Symbol"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHint As System.Windows.Forms.Label
    Friend WithEvents btnSymbol1 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol2 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol3 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol4 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol5 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol6 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol7 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol8 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol9 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol10 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol11 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol12 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol13 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol14 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol15 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol16 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol17 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol18 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol19 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol20 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol21 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol22 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol23 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol24 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol25 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol26 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol27 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol28 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol29 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol30 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol31 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol32 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol33 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol34 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol35 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol36 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol37 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol38 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol39 As System.Windows.Forms.Button
    Friend WithEvents btnSymbol40 As System.Windows.Forms.Button
    Friend WithEvents Close_Button As System.Windows.Forms.Button
End Class
