Partial Public Class Form9
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.TextBox308.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox308.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox308.Location = New System.Drawing.Point(535, 403)
        Me.TextBox308.Multiline = True
        Me.TextBox308.Name = "TextBox308"
        Me.TextBox308.Size = New System.Drawing.Size(60, 21)
        Me.TextBox308.TabIndex = 751
        Me.TextBox308.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox162
        '
        Me.TextBox162.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox162.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox162.Location = New System.Drawing.Point(265, 306)
        Me.TextBox162.Multiline = True
        Me.TextBox162.Name = "TextBox162"
        Me.TextBox162.Size = New System.Drawing.Size(60, 21)
        Me.TextBox162.TabIndex = 739
        Me.TextBox162.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox309
        '
        Me.TextBox309.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox309.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox309.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox309.Location = New System.Drawing.Point(595, 403)
        Me.TextBox309.Multiline = True
        Me.TextBox309.Name = "TextBox309"
        Me.TextBox309.Size = New System.Drawing.Size(60, 21)
        Me.TextBox309.TabIndex = 750
        Me.TextBox309.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox163
        '
        Me.TextBox163.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox163.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox163.Location = New System.Drawing.Point(325, 306)
        Me.TextBox163.Multiline = True
        Me.TextBox163.Name = "TextBox163"
        Me.TextBox163.Size = New System.Drawing.Size(60, 21)
        Me.TextBox163.TabIndex = 738
        Me.TextBox163.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox304
        '
        Me.TextBox304.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox304.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox304.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox304.Location = New System.Drawing.Point(295, 403)
        Me.TextBox304.Multiline = True
        Me.TextBox304.Name = "TextBox304"
        Me.TextBox304.Size = New System.Drawing.Size(60, 21)
        Me.TextBox304.TabIndex = 749
        Me.TextBox304.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox164
        '
        Me.TextBox164.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox164.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox164.Location = New System.Drawing.Point(385, 306)
        Me.TextBox164.Multiline = True
        Me.TextBox164.Name = "TextBox164"
        Me.TextBox164.Size = New System.Drawing.Size(60, 21)
        Me.TextBox164.TabIndex = 737
        Me.TextBox164.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox305
        '
        Me.TextBox305.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox305.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox305.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox305.Location = New System.Drawing.Point(355, 403)
        Me.TextBox305.Multiline = True
        Me.TextBox305.Name = "TextBox305"
        Me.TextBox305.Size = New System.Drawing.Size(60, 21)
        Me.TextBox305.TabIndex = 748
        Me.TextBox305.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox165
        '
        Me.TextBox165.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox165.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox165.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox165.Location = New System.Drawing.Point(445, 306)
        Me.TextBox165.Multiline = True
        Me.TextBox165.Name = "TextBox165"
        Me.TextBox165.Size = New System.Drawing.Size(60, 21)
        Me.TextBox165.TabIndex = 736
        Me.TextBox165.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox306
        '
        Me.TextBox306.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox306.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox306.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox306.Location = New System.Drawing.Point(415, 403)
        Me.TextBox306.Multiline = True
        Me.TextBox306.Name = "TextBox306"
        Me.TextBox306.Size = New System.Drawing.Size(60, 21)
        Me.TextBox306.TabIndex = 747
        Me.TextBox306.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox166
        '
        Me.TextBox166.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox166.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox166.Location = New System.Drawing.Point(565, 306)
        Me.TextBox166.Multiline = True
        Me.TextBox166.Name = "TextBox166"
        Me.TextBox166.ReadOnly = True
        Me.TextBox166.Size = New System.Drawing.Size(70, 21)
        Me.TextBox166.TabIndex = 735
        Me.TextBox166.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox303
        '
        Me.TextBox303.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox303.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox303.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox303.Location = New System.Drawing.Point(235, 403)
        Me.TextBox303.Multiline = True
        Me.TextBox303.Name = "TextBox303"
        Me.TextBox303.Size = New System.Drawing.Size(60, 21)
        Me.TextBox303.TabIndex = 746
        Me.TextBox303.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox167
        '
        Me.TextBox167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox167.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox167.Location = New System.Drawing.Point(635, 306)
        Me.TextBox167.Multiline = True
        Me.TextBox167.Name = "TextBox167"
        Me.TextBox167.ReadOnly = True
        Me.TextBox167.Size = New System.Drawing.Size(80, 21)
        Me.TextBox167.TabIndex = 734
        Me.TextBox167.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox302
        '
        Me.TextBox302.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox302.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox302.Location = New System.Drawing.Point(175, 403)
        Me.TextBox302.Multiline = True
        Me.TextBox302.Name = "TextBox302"
        Me.TextBox302.Size = New System.Drawing.Size(60, 21)
        Me.TextBox302.TabIndex = 745
        Me.TextBox302.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox168
        '
        Me.TextBox168.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox168.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox168.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox168.Location = New System.Drawing.Point(715, 306)
        Me.TextBox168.Multiline = True
        Me.TextBox168.Name = "TextBox168"
        Me.TextBox168.Size = New System.Drawing.Size(60, 21)
        Me.TextBox168.TabIndex = 733
        Me.TextBox168.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox301
        '
        Me.TextBox301.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox301.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox301.Location = New System.Drawing.Point(115, 403)
        Me.TextBox301.Multiline = True
        Me.TextBox301.Name = "TextBox301"
        Me.TextBox301.Size = New System.Drawing.Size(60, 21)
        Me.TextBox301.TabIndex = 744
        Me.TextBox301.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox169
        '
        Me.TextBox169.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox169.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox169.Location = New System.Drawing.Point(775, 306)
        Me.TextBox169.Multiline = True
        Me.TextBox169.Name = "TextBox169"
        Me.TextBox169.Size = New System.Drawing.Size(60, 21)
        Me.TextBox169.TabIndex = 732
        Me.TextBox169.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox148
        '
        Me.TextBox148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox148.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox148.Location = New System.Drawing.Point(49, 285)
        Me.TextBox148.Multiline = True
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.ReadOnly = True
        Me.TextBox148.Size = New System.Drawing.Size(66, 21)
        Me.TextBox148.TabIndex = 731
        Me.TextBox148.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox149
        '
        Me.TextBox149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox149.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox149.Location = New System.Drawing.Point(115, 285)
        Me.TextBox149.Multiline = True
        Me.TextBox149.Name = "TextBox149"
        Me.TextBox149.ReadOnly = True
        Me.TextBox149.Size = New System.Drawing.Size(70, 21)
        Me.TextBox149.TabIndex = 730
        Me.TextBox149.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox150
        '
        Me.TextBox150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox150.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox150.Location = New System.Drawing.Point(185, 285)
        Me.TextBox150.Multiline = True
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.ReadOnly = True
        Me.TextBox150.Size = New System.Drawing.Size(80, 21)
        Me.TextBox150.TabIndex = 729
        Me.TextBox150.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox151
        '
        Me.TextBox151.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox151.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox151.Location = New System.Drawing.Point(265, 285)
        Me.TextBox151.Multiline = True
        Me.TextBox151.Name = "TextBox151"
        Me.TextBox151.Size = New System.Drawing.Size(60, 21)
        Me.TextBox151.TabIndex = 728
        Me.TextBox151.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox152
        '
        Me.TextBox152.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox152.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox152.Location = New System.Drawing.Point(325, 285)
        Me.TextBox152.Multiline = True
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.Size = New System.Drawing.Size(60, 21)
        Me.TextBox152.TabIndex = 727
        Me.TextBox152.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox153
        '
        Me.TextBox153.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox153.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox153.Location = New System.Drawing.Point(385, 285)
        Me.TextBox153.Multiline = True
        Me.TextBox153.Name = "TextBox153"
        Me.TextBox153.Size = New System.Drawing.Size(60, 21)
        Me.TextBox153.TabIndex = 726
        Me.TextBox153.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox154
        '
        Me.TextBox154.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox154.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox154.Location = New System.Drawing.Point(445, 285)
        Me.TextBox154.Multiline = True
        Me.TextBox154.Name = "TextBox154"
        Me.TextBox154.Size = New System.Drawing.Size(60, 21)
        Me.TextBox154.TabIndex = 725
        Me.TextBox154.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox155
        '
        Me.TextBox155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox155.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox155.Location = New System.Drawing.Point(565, 285)
        Me.TextBox155.Multiline = True
        Me.TextBox155.Name = "TextBox155"
        Me.TextBox155.ReadOnly = True
        Me.TextBox155.Size = New System.Drawing.Size(70, 21)
        Me.TextBox155.TabIndex = 724
        Me.TextBox155.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox156
        '
        Me.TextBox156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox156.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox156.Location = New System.Drawing.Point(635, 285)
        Me.TextBox156.Multiline = True
        Me.TextBox156.Name = "TextBox156"
        Me.TextBox156.ReadOnly = True
        Me.TextBox156.Size = New System.Drawing.Size(80, 21)
        Me.TextBox156.TabIndex = 723
        Me.TextBox156.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox157
        '
        Me.TextBox157.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox157.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox157.Location = New System.Drawing.Point(715, 285)
        Me.TextBox157.Multiline = True
        Me.TextBox157.Name = "TextBox157"
        Me.TextBox157.Size = New System.Drawing.Size(60, 21)
        Me.TextBox157.TabIndex = 722
        Me.TextBox157.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox158
        '
        Me.TextBox158.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox158.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox158.Location = New System.Drawing.Point(775, 285)
        Me.TextBox158.Multiline = True
        Me.TextBox158.Name = "TextBox158"
        Me.TextBox158.Size = New System.Drawing.Size(60, 21)
        Me.TextBox158.TabIndex = 721
        Me.TextBox158.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox137
        '
        Me.TextBox137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox137.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox137.Location = New System.Drawing.Point(49, 264)
        Me.TextBox137.Multiline = True
        Me.TextBox137.Name = "TextBox137"
        Me.TextBox137.ReadOnly = True
        Me.TextBox137.Size = New System.Drawing.Size(66, 21)
        Me.TextBox137.TabIndex = 720
        Me.TextBox137.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox138
        '
        Me.TextBox138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox138.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox138.Location = New System.Drawing.Point(115, 264)
        Me.TextBox138.Multiline = True
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.ReadOnly = True
        Me.TextBox138.Size = New System.Drawing.Size(70, 21)
        Me.TextBox138.TabIndex = 719
        Me.TextBox138.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox139
        '
        Me.TextBox139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox139.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox139.Location = New System.Drawing.Point(185, 264)
        Me.TextBox139.Multiline = True
        Me.TextBox139.Name = "TextBox139"
        Me.TextBox139.ReadOnly = True
        Me.TextBox139.Size = New System.Drawing.Size(80, 21)
        Me.TextBox139.TabIndex = 718
        Me.TextBox139.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox140
        '
        Me.TextBox140.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox140.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox140.Location = New System.Drawing.Point(265, 264)
        Me.TextBox140.Multiline = True
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.Size = New System.Drawing.Size(60, 21)
        Me.TextBox140.TabIndex = 717
        Me.TextBox140.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox141
        '
        Me.TextBox141.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox141.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox141.Location = New System.Drawing.Point(325, 264)
        Me.TextBox141.Multiline = True
        Me.TextBox141.Name = "TextBox141"
        Me.TextBox141.Size = New System.Drawing.Size(60, 21)
        Me.TextBox141.TabIndex = 716
        Me.TextBox141.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox142
        '
        Me.TextBox142.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox142.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox142.Location = New System.Drawing.Point(385, 264)
        Me.TextBox142.Multiline = True
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.Size = New System.Drawing.Size(60, 21)
        Me.TextBox142.TabIndex = 715
        Me.TextBox142.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox143
        '
        Me.TextBox143.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox143.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox143.Location = New System.Drawing.Point(445, 264)
        Me.TextBox143.Multiline = True
        Me.TextBox143.Name = "TextBox143"
        Me.TextBox143.Size = New System.Drawing.Size(60, 21)
        Me.TextBox143.TabIndex = 714
        Me.TextBox143.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox144
        '
        Me.TextBox144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox144.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox144.Location = New System.Drawing.Point(565, 264)
        Me.TextBox144.Multiline = True
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.ReadOnly = True
        Me.TextBox144.Size = New System.Drawing.Size(70, 21)
        Me.TextBox144.TabIndex = 713
        Me.TextBox144.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox145
        '
        Me.TextBox145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox145.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox145.Location = New System.Drawing.Point(635, 264)
        Me.TextBox145.Multiline = True
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.ReadOnly = True
        Me.TextBox145.Size = New System.Drawing.Size(80, 21)
        Me.TextBox145.TabIndex = 712
        Me.TextBox145.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox146
        '
        Me.TextBox146.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox146.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox146.Location = New System.Drawing.Point(715, 264)
        Me.TextBox146.Multiline = True
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.Size = New System.Drawing.Size(60, 21)
        Me.TextBox146.TabIndex = 711
        Me.TextBox146.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox147
        '
        Me.TextBox147.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox147.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox147.Location = New System.Drawing.Point(775, 264)
        Me.TextBox147.Multiline = True
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.Size = New System.Drawing.Size(60, 21)
        Me.TextBox147.TabIndex = 710
        Me.TextBox147.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox126
        '
        Me.TextBox126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox126.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox126.Location = New System.Drawing.Point(49, 243)
        Me.TextBox126.Multiline = True
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.ReadOnly = True
        Me.TextBox126.Size = New System.Drawing.Size(66, 21)
        Me.TextBox126.TabIndex = 709
        Me.TextBox126.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox127
        '
        Me.TextBox127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox127.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox127.Location = New System.Drawing.Point(115, 243)
        Me.TextBox127.Multiline = True
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.ReadOnly = True
        Me.TextBox127.Size = New System.Drawing.Size(70, 21)
        Me.TextBox127.TabIndex = 708
        Me.TextBox127.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox128
        '
        Me.TextBox128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox128.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox128.Location = New System.Drawing.Point(185, 243)
        Me.TextBox128.Multiline = True
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.ReadOnly = True
        Me.TextBox128.Size = New System.Drawing.Size(80, 21)
        Me.TextBox128.TabIndex = 707
        Me.TextBox128.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox129
        '
        Me.TextBox129.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox129.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox129.Location = New System.Drawing.Point(265, 243)
        Me.TextBox129.Multiline = True
        Me.TextBox129.Name = "TextBox129"
        Me.TextBox129.Size = New System.Drawing.Size(60, 21)
        Me.TextBox129.TabIndex = 706
        Me.TextBox129.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox130
        '
        Me.TextBox130.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox130.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox130.Location = New System.Drawing.Point(325, 243)
        Me.TextBox130.Multiline = True
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Size = New System.Drawing.Size(60, 21)
        Me.TextBox130.TabIndex = 705
        Me.TextBox130.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox131
        '
        Me.TextBox131.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox131.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox131.Location = New System.Drawing.Point(385, 243)
        Me.TextBox131.Multiline = True
        Me.TextBox131.Name = "TextBox131"
        Me.TextBox131.Size = New System.Drawing.Size(60, 21)
        Me.TextBox131.TabIndex = 704
        Me.TextBox131.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox132
        '
        Me.TextBox132.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox132.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox132.Location = New System.Drawing.Point(445, 243)
        Me.TextBox132.Multiline = True
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.Size = New System.Drawing.Size(60, 21)
        Me.TextBox132.TabIndex = 703
        Me.TextBox132.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox133
        '
        Me.TextBox133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox133.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox133.Location = New System.Drawing.Point(565, 243)
        Me.TextBox133.Multiline = True
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.ReadOnly = True
        Me.TextBox133.Size = New System.Drawing.Size(70, 21)
        Me.TextBox133.TabIndex = 702
        Me.TextBox133.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox134
        '
        Me.TextBox134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox134.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox134.Location = New System.Drawing.Point(635, 243)
        Me.TextBox134.Multiline = True
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.ReadOnly = True
        Me.TextBox134.Size = New System.Drawing.Size(80, 21)
        Me.TextBox134.TabIndex = 701
        Me.TextBox134.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox135
        '
        Me.TextBox135.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox135.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox135.Location = New System.Drawing.Point(715, 243)
        Me.TextBox135.Multiline = True
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.Size = New System.Drawing.Size(60, 21)
        Me.TextBox135.TabIndex = 700
        Me.TextBox135.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox136
        '
        Me.TextBox136.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox136.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox136.Location = New System.Drawing.Point(775, 243)
        Me.TextBox136.Multiline = True
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.Size = New System.Drawing.Size(60, 21)
        Me.TextBox136.TabIndex = 699
        Me.TextBox136.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox115
        '
        Me.TextBox115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox115.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox115.Location = New System.Drawing.Point(49, 222)
        Me.TextBox115.Multiline = True
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.ReadOnly = True
        Me.TextBox115.Size = New System.Drawing.Size(66, 21)
        Me.TextBox115.TabIndex = 698
        Me.TextBox115.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox116
        '
        Me.TextBox116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox116.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox116.Location = New System.Drawing.Point(115, 222)
        Me.TextBox116.Multiline = True
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.ReadOnly = True
        Me.TextBox116.Size = New System.Drawing.Size(70, 21)
        Me.TextBox116.TabIndex = 697
        Me.TextBox116.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox117
        '
        Me.TextBox117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox117.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox117.Location = New System.Drawing.Point(185, 222)
        Me.TextBox117.Multiline = True
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.ReadOnly = True
        Me.TextBox117.Size = New System.Drawing.Size(80, 21)
        Me.TextBox117.TabIndex = 696
        Me.TextBox117.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox118
        '
        Me.TextBox118.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox118.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox118.Location = New System.Drawing.Point(265, 222)
        Me.TextBox118.Multiline = True
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New System.Drawing.Size(60, 21)
        Me.TextBox118.TabIndex = 695
        Me.TextBox118.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox119
        '
        Me.TextBox119.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox119.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox119.Location = New System.Drawing.Point(325, 222)
        Me.TextBox119.Multiline = True
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Size = New System.Drawing.Size(60, 21)
        Me.TextBox119.TabIndex = 694
        Me.TextBox119.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox120
        '
        Me.TextBox120.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox120.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox120.Location = New System.Drawing.Point(385, 222)
        Me.TextBox120.Multiline = True
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Size = New System.Drawing.Size(60, 21)
        Me.TextBox120.TabIndex = 693
        Me.TextBox120.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox121
        '
        Me.TextBox121.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox121.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox121.Location = New System.Drawing.Point(445, 222)
        Me.TextBox121.Multiline = True
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.Size = New System.Drawing.Size(60, 21)
        Me.TextBox121.TabIndex = 692
        Me.TextBox121.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox122
        '
        Me.TextBox122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox122.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox122.Location = New System.Drawing.Point(565, 222)
        Me.TextBox122.Multiline = True
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.ReadOnly = True
        Me.TextBox122.Size = New System.Drawing.Size(70, 21)
        Me.TextBox122.TabIndex = 691
        Me.TextBox122.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox123
        '
        Me.TextBox123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox123.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox123.Location = New System.Drawing.Point(635, 222)
        Me.TextBox123.Multiline = True
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.ReadOnly = True
        Me.TextBox123.Size = New System.Drawing.Size(80, 21)
        Me.TextBox123.TabIndex = 690
        Me.TextBox123.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox124
        '
        Me.TextBox124.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox124.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox124.Location = New System.Drawing.Point(715, 222)
        Me.TextBox124.Multiline = True
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Size = New System.Drawing.Size(60, 21)
        Me.TextBox124.TabIndex = 689
        Me.TextBox124.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox125
        '
        Me.TextBox125.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox125.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox125.Location = New System.Drawing.Point(775, 222)
        Me.TextBox125.Multiline = True
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Size = New System.Drawing.Size(60, 21)
        Me.TextBox125.TabIndex = 688
        Me.TextBox125.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox114
        '
        Me.TextBox114.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox114.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox114.Location = New System.Drawing.Point(775, 201)
        Me.TextBox114.Multiline = True
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(60, 21)
        Me.TextBox114.TabIndex = 687
        Me.TextBox114.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox113
        '
        Me.TextBox113.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox113.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox113.Location = New System.Drawing.Point(715, 201)
        Me.TextBox113.Multiline = True
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New System.Drawing.Size(60, 21)
        Me.TextBox113.TabIndex = 686
        Me.TextBox113.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox112
        '
        Me.TextBox112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox112.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox112.Location = New System.Drawing.Point(635, 201)
        Me.TextBox112.Multiline = True
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.ReadOnly = True
        Me.TextBox112.Size = New System.Drawing.Size(80, 21)
        Me.TextBox112.TabIndex = 685
        Me.TextBox112.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox111
        '
        Me.TextBox111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox111.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox111.Location = New System.Drawing.Point(565, 201)
        Me.TextBox111.Multiline = True
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.ReadOnly = True
        Me.TextBox111.Size = New System.Drawing.Size(70, 21)
        Me.TextBox111.TabIndex = 684
        Me.TextBox111.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox110
        '
        Me.TextBox110.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox110.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox110.Location = New System.Drawing.Point(445, 201)
        Me.TextBox110.Multiline = True
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(60, 21)
        Me.TextBox110.TabIndex = 683
        Me.TextBox110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox109
        '
        Me.TextBox109.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox109.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox109.Location = New System.Drawing.Point(385, 201)
        Me.TextBox109.Multiline = True
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New System.Drawing.Size(60, 21)
        Me.TextBox109.TabIndex = 682
        Me.TextBox109.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox108
        '
        Me.TextBox108.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox108.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox108.Location = New System.Drawing.Point(325, 201)
        Me.TextBox108.Multiline = True
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New System.Drawing.Size(60, 21)
        Me.TextBox108.TabIndex = 681
        Me.TextBox108.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox107
        '
        Me.TextBox107.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox107.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox107.Location = New System.Drawing.Point(265, 201)
        Me.TextBox107.Multiline = True
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New System.Drawing.Size(60, 21)
        Me.TextBox107.TabIndex = 680
        Me.TextBox107.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox106
        '
        Me.TextBox106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox106.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox106.Location = New System.Drawing.Point(185, 201)
        Me.TextBox106.Multiline = True
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.ReadOnly = True
        Me.TextBox106.Size = New System.Drawing.Size(80, 21)
        Me.TextBox106.TabIndex = 679
        Me.TextBox106.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox105
        '
        Me.TextBox105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox105.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox105.Location = New System.Drawing.Point(115, 201)
        Me.TextBox105.Multiline = True
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.ReadOnly = True
        Me.TextBox105.Size = New System.Drawing.Size(70, 21)
        Me.TextBox105.TabIndex = 678
        Me.TextBox105.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox104
        '
        Me.TextBox104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox104.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox104.Location = New System.Drawing.Point(49, 201)
        Me.TextBox104.Multiline = True
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.ReadOnly = True
        Me.TextBox104.Size = New System.Drawing.Size(66, 21)
        Me.TextBox104.TabIndex = 677
        Me.TextBox104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox103
        '
        Me.TextBox103.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox103.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox103.Location = New System.Drawing.Point(775, 180)
        Me.TextBox103.Multiline = True
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(60, 21)
        Me.TextBox103.TabIndex = 676
        Me.TextBox103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox102
        '
        Me.TextBox102.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox102.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox102.Location = New System.Drawing.Point(715, 180)
        Me.TextBox102.Multiline = True
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(60, 21)
        Me.TextBox102.TabIndex = 675
        Me.TextBox102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox101
        '
        Me.TextBox101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox101.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox101.Location = New System.Drawing.Point(635, 180)
        Me.TextBox101.Multiline = True
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.ReadOnly = True
        Me.TextBox101.Size = New System.Drawing.Size(80, 21)
        Me.TextBox101.TabIndex = 674
        Me.TextBox101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox100
        '
        Me.TextBox100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox100.Location = New System.Drawing.Point(565, 180)
        Me.TextBox100.Multiline = True
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.ReadOnly = True
        Me.TextBox100.Size = New System.Drawing.Size(70, 21)
        Me.TextBox100.TabIndex = 673
        Me.TextBox100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox99
        '
        Me.TextBox99.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox99.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox99.Location = New System.Drawing.Point(445, 180)
        Me.TextBox99.Multiline = True
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.Size = New System.Drawing.Size(60, 21)
        Me.TextBox99.TabIndex = 672
        Me.TextBox99.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox98
        '
        Me.TextBox98.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox98.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox98.Location = New System.Drawing.Point(385, 180)
        Me.TextBox98.Multiline = True
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.Size = New System.Drawing.Size(60, 21)
        Me.TextBox98.TabIndex = 671
        Me.TextBox98.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox97
        '
        Me.TextBox97.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox97.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox97.Location = New System.Drawing.Point(325, 180)
        Me.TextBox97.Multiline = True
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New System.Drawing.Size(60, 21)
        Me.TextBox97.TabIndex = 670
        Me.TextBox97.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox96
        '
        Me.TextBox96.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox96.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox96.Location = New System.Drawing.Point(265, 180)
        Me.TextBox96.Multiline = True
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Size = New System.Drawing.Size(60, 21)
        Me.TextBox96.TabIndex = 669
        Me.TextBox96.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox95
        '
        Me.TextBox95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox95.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox95.Location = New System.Drawing.Point(185, 180)
        Me.TextBox95.Multiline = True
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.ReadOnly = True
        Me.TextBox95.Size = New System.Drawing.Size(80, 21)
        Me.TextBox95.TabIndex = 668
        Me.TextBox95.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox94
        '
        Me.TextBox94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox94.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox94.Location = New System.Drawing.Point(115, 180)
        Me.TextBox94.Multiline = True
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.ReadOnly = True
        Me.TextBox94.Size = New System.Drawing.Size(70, 21)
        Me.TextBox94.TabIndex = 667
        Me.TextBox94.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox93
        '
        Me.TextBox93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox93.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox93.Location = New System.Drawing.Point(49, 180)
        Me.TextBox93.Multiline = True
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.ReadOnly = True
        Me.TextBox93.Size = New System.Drawing.Size(66, 21)
        Me.TextBox93.TabIndex = 666
        Me.TextBox93.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox82
        '
        Me.TextBox82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox82.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox82.Location = New System.Drawing.Point(49, 159)
        Me.TextBox82.Multiline = True
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.ReadOnly = True
        Me.TextBox82.Size = New System.Drawing.Size(66, 21)
        Me.TextBox82.TabIndex = 665
        Me.TextBox82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox83
        '
        Me.TextBox83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox83.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox83.Location = New System.Drawing.Point(115, 159)
        Me.TextBox83.Multiline = True
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.ReadOnly = True
        Me.TextBox83.Size = New System.Drawing.Size(70, 21)
        Me.TextBox83.TabIndex = 664
        Me.TextBox83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox84
        '
        Me.TextBox84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox84.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox84.Location = New System.Drawing.Point(185, 159)
        Me.TextBox84.Multiline = True
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.ReadOnly = True
        Me.TextBox84.Size = New System.Drawing.Size(80, 21)
        Me.TextBox84.TabIndex = 663
        Me.TextBox84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox85
        '
        Me.TextBox85.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox85.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox85.Location = New System.Drawing.Point(265, 159)
        Me.TextBox85.Multiline = True
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(60, 21)
        Me.TextBox85.TabIndex = 662
        Me.TextBox85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox86
        '
        Me.TextBox86.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox86.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox86.Location = New System.Drawing.Point(325, 159)
        Me.TextBox86.Multiline = True
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(60, 21)
        Me.TextBox86.TabIndex = 661
        Me.TextBox86.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox87
        '
        Me.TextBox87.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox87.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox87.Location = New System.Drawing.Point(385, 159)
        Me.TextBox87.Multiline = True
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(60, 21)
        Me.TextBox87.TabIndex = 660
        Me.TextBox87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox88
        '
        Me.TextBox88.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox88.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox88.Location = New System.Drawing.Point(445, 159)
        Me.TextBox88.Multiline = True
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(60, 21)
        Me.TextBox88.TabIndex = 659
        Me.TextBox88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox89
        '
        Me.TextBox89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox89.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox89.Location = New System.Drawing.Point(565, 159)
        Me.TextBox89.Multiline = True
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.ReadOnly = True
        Me.TextBox89.Size = New System.Drawing.Size(70, 21)
        Me.TextBox89.TabIndex = 658
        Me.TextBox89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox90
        '
        Me.TextBox90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox90.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox90.Location = New System.Drawing.Point(635, 159)
        Me.TextBox90.Multiline = True
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.ReadOnly = True
        Me.TextBox90.Size = New System.Drawing.Size(80, 21)
        Me.TextBox90.TabIndex = 657
        Me.TextBox90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox91
        '
        Me.TextBox91.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox91.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox91.Location = New System.Drawing.Point(715, 159)
        Me.TextBox91.Multiline = True
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New System.Drawing.Size(60, 21)
        Me.TextBox91.TabIndex = 656
        Me.TextBox91.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox92
        '
        Me.TextBox92.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox92.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox92.Location = New System.Drawing.Point(775, 159)
        Me.TextBox92.Multiline = True
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(60, 21)
        Me.TextBox92.TabIndex = 655
        Me.TextBox92.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox81
        '
        Me.TextBox81.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox81.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox81.Location = New System.Drawing.Point(775, 138)
        Me.TextBox81.Multiline = True
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(60, 21)
        Me.TextBox81.TabIndex = 654
        Me.TextBox81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox80
        '
        Me.TextBox80.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox80.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox80.Location = New System.Drawing.Point(715, 138)
        Me.TextBox80.Multiline = True
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(60, 21)
        Me.TextBox80.TabIndex = 653
        Me.TextBox80.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox79
        '
        Me.TextBox79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox79.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox79.Location = New System.Drawing.Point(635, 138)
        Me.TextBox79.Multiline = True
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.ReadOnly = True
        Me.TextBox79.Size = New System.Drawing.Size(80, 21)
        Me.TextBox79.TabIndex = 652
        Me.TextBox79.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox78
        '
        Me.TextBox78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox78.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox78.Location = New System.Drawing.Point(565, 138)
        Me.TextBox78.Multiline = True
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.ReadOnly = True
        Me.TextBox78.Size = New System.Drawing.Size(70, 21)
        Me.TextBox78.TabIndex = 651
        Me.TextBox78.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox77
        '
        Me.TextBox77.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox77.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox77.Location = New System.Drawing.Point(445, 138)
        Me.TextBox77.Multiline = True
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(60, 21)
        Me.TextBox77.TabIndex = 650
        Me.TextBox77.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox76
        '
        Me.TextBox76.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox76.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox76.Location = New System.Drawing.Point(385, 138)
        Me.TextBox76.Multiline = True
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(60, 21)
        Me.TextBox76.TabIndex = 649
        Me.TextBox76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox75
        '
        Me.TextBox75.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox75.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox75.Location = New System.Drawing.Point(325, 138)
        Me.TextBox75.Multiline = True
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(60, 21)
        Me.TextBox75.TabIndex = 648
        Me.TextBox75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox74
        '
        Me.TextBox74.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox74.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox74.Location = New System.Drawing.Point(265, 138)
        Me.TextBox74.Multiline = True
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(60, 21)
        Me.TextBox74.TabIndex = 647
        Me.TextBox74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox73
        '
        Me.TextBox73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox73.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox73.Location = New System.Drawing.Point(185, 138)
        Me.TextBox73.Multiline = True
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.ReadOnly = True
        Me.TextBox73.Size = New System.Drawing.Size(80, 21)
        Me.TextBox73.TabIndex = 646
        Me.TextBox73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox72
        '
        Me.TextBox72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox72.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox72.Location = New System.Drawing.Point(115, 138)
        Me.TextBox72.Multiline = True
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.ReadOnly = True
        Me.TextBox72.Size = New System.Drawing.Size(70, 21)
        Me.TextBox72.TabIndex = 645
        Me.TextBox72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox71
        '
        Me.TextBox71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox71.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox71.Location = New System.Drawing.Point(49, 138)
        Me.TextBox71.Multiline = True
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.ReadOnly = True
        Me.TextBox71.Size = New System.Drawing.Size(66, 21)
        Me.TextBox71.TabIndex = 644
        Me.TextBox71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(565, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(270, 24)
        Me.Label16.TabIndex = 643
        Me.Label16.Text = "隅角部"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(565, 40)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(270, 24)
        Me.Label34.TabIndex = 642
        Me.Label34.Text = "応力度の照査"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(565, 64)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(150, 24)
        Me.Label36.TabIndex = 594
        Me.Label36.Text = "軸力・曲げﾓｰﾒﾝﾄ"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(715, 64)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(120, 24)
        Me.Label38.TabIndex = 591
        Me.Label38.Text = "応力度の照査"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.Location = New System.Drawing.Point(565, 88)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(70, 50)
        Me.Label85.TabIndex = 575
        Me.Label85.Text = "軸　力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "N(kN/m)"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label85.UseWaitCursor = True
        '
        'Label87
        '
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label87.Location = New System.Drawing.Point(635, 88)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(80, 50)
        Me.Label87.TabIndex = 576
        Me.Label87.Text = "曲げﾓｰﾒﾝﾄ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "M(kN・m/m)"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label93.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label93.Location = New System.Drawing.Point(775, 88)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(60, 50)
        Me.Label93.TabIndex = 592
        Me.Label93.Text = "補強" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "リング"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label96.Location = New System.Drawing.Point(715, 88)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(60, 50)
        Me.Label96.TabIndex = 593
        Me.Label96.Text = "ﾗｲﾅｰ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ﾌﾟﾚｰﾄ"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(115, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(450, 24)
        Me.Label4.TabIndex = 510
        Me.Label4.Text = "短辺・長辺方向"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(385, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 24)
        Me.Label14.TabIndex = 488
        Me.Label14.Text = "継手部応力度"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(385, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 74)
        Me.Label9.TabIndex = 465
        Me.Label9.Text = "継手板" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "σp" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(N/㎜2)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(445, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 74)
        Me.Label10.TabIndex = 476
        Me.Label10.Text = "継手" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ボルト" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "τb" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(N/㎜2)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(115, 40)
        Me.Label8.Name = "Label8"

    End Sub

End Class
