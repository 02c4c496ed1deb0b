''' <summary>
''' Shows a license agreement and records whether the user accepted it. On load, Tag is reset to 0
''' and the whole agreement is assembled, heading by heading and paragraph by paragraph, into one
''' string that is placed in Txt_Box1. CheckBox1 switches Btn_Yes on when it is ticked and off when
''' it is cleared, so acceptance is tied to the box. Either button writes the answer into Tag, 1 for
''' accepted and 0 for declined, and then hides the form instead of closing it. Whoever displayed
''' the form reads the result from Tag afterwards.
''' </summary>
Public Class Frm_PVEULA

    ''' <summary>
    ''' Declining stores the same 0 that Load already writes, so pressing Btn_No and leaving without
    ''' pressing Btn_Yes produce the same result.
    ''' </summary>
    Private Sub Btn_No_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_No.Click
        ' Tag is typed Object, so the caller receives a boxed Integer 0 or 1, not a Boolean, and
        ' must compare or convert it accordingly.
        Me.Tag = 0
        ' Hiding does not dispose the form, so the Tag value just written can still be read after
        ' the window disappears.
        Me.Hide()
    End Sub

    Private Sub Btn_Yes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Yes.Click
        ' A 1 can only be stored while Btn_Yes is enabled, and CheckBox1_CheckedChanged turns it
        ' on when the box is checked and off when it is cleared.
        Me.Tag = 1
        ' This is the same exit as Btn_No_Click; only the stored Tag value differs.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Btn_Yes follows the checkbox in both directions, so unticking the box after ticking it
    ''' disables the accept button again. Before the box is first toggled, Btn_Yes keeps whatever
    ''' Enabled state the form started with.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            Me.Btn_Yes.Enabled = True
        Else
            Me.Btn_Yes.Enabled = False
        End If
    End Sub

    Private Sub Frm_PVEULA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The reset runs at the start of every load, before any button can be pressed. A window
        ' closed without Btn_Yes therefore reports 0, and an acceptance from an earlier load is
        ' not carried into a reloaded form.
        Me.Tag = 0
        Dim eulaText As String
        ' Each heading and paragraph is appended as its own statement ending in vbNewLine, a
        ' carriage return plus line feed, so the pieces occupy separate lines in the finished
        ' text.
        eulaText = "This agreement covers one (1) installation and use of the Syrenor PulseView Program" & vbNewLine
        eulaText &= "This program is to be provided, updated, and installed on one domain per license agreement. For multiple domains, each installation must be issued a new license & key and abide by the terms below. All licenses and keys are managed and registered. Any license shown running on more than one (1) registered IP address will be terminated without refund." & vbNewLine
        eulaText &= "Notice to User:" & vbNewLine

        eulaText &= "This End User License Agreement (EULA) is a CONTRACT between you (either an individual or a single entity) and Syrenor, which covers your use of the PulseView software product that accompanies this EULA and related software components, which may include associated media, printed materials, and 'online' or electronic documentation. All such software and materials are referred to herein as the 'Software Product.' A software license, issued to a designated user only by Syrenor or its authorized agents, is required for each user of the Software Product. If you do not agree to the terms of this EULA, then do not install or use the Software Product or the Software Product License. By explicitly accepting this EULA, however, or by installing, copying, downloading, accessing, or otherwise using the Software Product and/or Software Product License, you are acknowledging and agreeing to be bound by the following terms:" & vbNewLine
        ' Section headings are appended separately from their bodies and in reading order. To add
        ' or move a clause, insert both its heading line and its body line at the matching point
        ' in this sequence, because the order of the &= statements is the order the user sees.
        eulaText &= "1. GRANT OF NON-EXCLUSIVE LICENSE." & vbNewLine
        eulaText &= "(a) Software Product License. The Software Product License, which is issued to a designated user, enables such designated user to use the Software Product on a single domain. Each user on a multi-user server system who uses the Software Product requires an additional Software Product License. You may not modify or create derivative copies of the Software Product License." & vbNewLine
        eulaText &= "(b) Grant of License. Subject to a validly issued Software Product License, Syrenor grants to you the non-exclusive, non-transferable right for you to use the Software Product on a single domain running a validly licensed copy of the operating system for which the Software Product was designed. You may not modify or create derivative copies of the Software Product. Syrenor retains all rights not expressly granted to you." & vbNewLine
        eulaText &= "(c) Backup Copy: Software Product. You may make copies of Software Product as reasonably necessary for the use authorized above, including as needed for backup and/or archival purposes. No other copies may be made. Each copy must reproduce all copyright and other proprietary rights notices on or in the Software Product." & vbNewLine
        eulaText &= "2. INTELLECTUAL PROPERTY RIGHTS RESERVED BY Syrenor." & vbNewLine
        eulaText &= "The Software Product is protected by U.S. and international copyright laws, and treaties, as well as other intellectual property laws and treaties. You must not remove or alter any copyright notices on any copies of the Software Product. This Software Product copy is licensed, not sold. Furthermore, this EULA does not grant you any rights in connection with any trademarks or service marks of Syrenor. Syrenor reserves all intellectual property rights, including copyrights, and trademark rights." & vbNewLine
        eulaText &= "3. NO RIGHT TO TRANSFER." & vbNewLine
        eulaText &= "You may not rent, lease, lend, or in any way distribute or transfer any rights in this EULA or the Software Product to third parties without Syrenor' written approval and subject to written agreement by the recipient of the terms of this EULA." & vbNewLine
        eulaText &= "4. PROHIBITION ON REVERSE ENGINEERING, DECOMPILATION, AND DISASSEMBLY." & vbNewLine
        eulaText &= "You may not reverse engineer, decompile, defeat license encryption mechanisms, or disassemble the Software Product or Software Product License except and only to the extent that such activity is expressly permitted by applicable law notwithstanding this limitation." & vbNewLine
        eulaText &= "5. SUPPORT SERVICES." & vbNewLine
        eulaText &= "Syrenor may provide you with support services related to the Software Product. Use of any such support services is governed by the Syrenor polices and programs described in 'online' documentation and/or other Syrenor -provided materials. Any supplemental software code or related materials that Syrenor provides to you as part of the support services is to be considered part of the Software Product and is subject to the terms and conditions of this EULA. With respect to any technical information you provide to Syrenor as part of the support services, Syrenor may use such information for its business purposes without restriction, including for product support and development. Syrenor will not use such technical information in a form that personally identifies you." & vbNewLine
        eulaText &= "6. TERMINATION WITHOUT PREJUDICE TO ANY OTHER RIGHTS." & vbNewLine
        eulaText &= "Syrenor may terminate this EULA if you fail to comply with any term or condition of this EULA. In such event, Licensee agrees to return to Licensor or to destroy all copies of the Software upon termination of the License." & vbNewLine
        eulaText &= "7. NO WARRANTIES." & vbNewLine
        eulaText &= "You accept the software product and software product license 'as is,' and Syrenor (and its third party suppliers and licensors) make no warranty as to its use, performance, or otherwise. To the maximum extent permitted by applicable law, Syrenor (and its third party suppliers and licensors) disclaim all other representations, warranties, and conditions, express, implied, statutory, or otherwise, including, but not limited to, implied warranties or conditions of merchantability, satisfactory quality, fitness for a particular purpose, title, and non-infringement. The entire risk arising out of use or performance of the software product remains with you." & vbNewLine
        eulaText &= "8. LIMITATION OF LIABILITY." & vbNewLine
        eulaText &= "This limitation of liability is to the maximum extent permitted by applicable law. In no event shall Syrenor (or its third party suppliers and licensors) be liable for any costs of substitute products or services, or for any special, incidental, indirect, or consequential damages whatsoever (including, without limitation, damages for loss of business profits, business interruption, or loss of business information) arising out of this EULA or the use of or inability to use the software product or the failure to provide support services, even if Syrenor has been advised of the possibility of such damages. In any case, Syrenor's (and its third party suppliers' and licensors') entire liability arising out of this EULA shall be limited to the amount actually paid by you for the software product; provided, however, that if you have entered into a Syrenor support services agreement, Syrenor 's entire liability regarding support services shall be governed by the terms of that agreement." & vbNewLine
        eulaText &= "9. GOVERNING LAW; ENTIRE AGREEMENT." & vbNewLine
        eulaText &= "This EULA is governed by the laws of the Commonwealth of Maryland, U.S.A., excluding the application of its conflict of law rules. The United Nations Convention for the International Sale of Goods shall not apply. This EULA is the entire agreement between us and supersedes any other communications or advertising with respect to the Software Product; this EULA may be modified only by written agreement signed by authorized representatives of you and Syrenor." & vbNewLine
        eulaText &= "10. CONTACT(Information)" & vbNewLine
        eulaText &= "If you have any questions about this EULA, or if you want to contact Syrenor for any reason, please direct all correspondence to:" & vbNewLine
        eulaText &= "Syrenor, Sampletown ST 00000, USA, sales@(vendor.example)" & vbNewLine
        ' The extra vbNewLine after the contact line leaves an empty final line at the end of the
        ' text.
        eulaText &= vbNewLine
        ' The finished agreement is assigned in a single step, replacing any text Txt_Box1 held
        ' before the form loaded.
        Me.Txt_Box1.Text = eulaText
    End Sub

End Class
