' Shows and edits five 32-bit values of the Modbus device at unit 247: vendor ID, product code,
' revision number, serial number and DC bus offset. On load, each value is read as two 16-bit
' registers from address 641 upward and joined, low word first. On OK, when connected, register
' 539 is written first. Each field is then split into low and high words and written in pairs from
' address 9980 upward, and 539 is set back to 0. A helper dialog can fill in the product code.
Option Explicit On
Imports MODBUSSERVERLib

Public Class ServoSecrets

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim m_interval_array As Object

        Dim my_vtype As VariantType

        my_vtype = CType(0, VariantType)

        m_interval_array = CType(my_vtype, Object)

        If m_CONNECTED Then

            '' Vendor ID
            Dim m_address As Integer = 641
            ' The indexing below relies on this read having filled the object with two register
            ' values.
            m_srv.ReadOutputRegisters(247, m_address, 2, m_interval_array)

            m_interval_array(0) = 77

            ' Set before the paired writes; the Finally block returns this register to 0 whatever
            ' happens.
            m_srv.PresetSingleRegister(247, 539, m_interval_array(0))

            Try
                ' Splits the typed value into a low word and a high word, so 70000 gives 4464 and
                ' 1.
                m_interval_array(0) = CLng(Me.m_vendorid.Text) And 65535
                m_interval_array(1) = (CLng(Me.m_vendorid.Text) And &HFFFF0000) >> 16

                m_srv.PresetMultipleRegisters(247, 9980, 2, m_interval_array)


                '' Vendor Product Code
                m_interval_array(0) = CLng(Me.m_productcode.Text) And 65535
                m_interval_array(1) = (CLng(Me.m_productcode.Text) And &HFFFF0000) >> 16

                m_srv.PresetMultipleRegisters(247, 9982, 2, m_interval_array)

                '' Revision Number
                m_interval_array(0) = CLng(Me.m_revnum.Text) And 65535
                m_interval_array(1) = (CLng(Me.m_revnum.Text) And &HFFFF0000) >> 16

                m_srv.PresetMultipleRegisters(247, 9984, 2, m_interval_array)

                '' Serial Number
                m_interval_array(0) = CLng(Me.m_serialnum.Text) And 65535
                m_interval_array(1) = (CLng(Me.m_serialnum.Text) And &HFFFF0000) >> 16

                m_srv.PresetMultipleRegisters(247, 9986, 2, m_interval_array)

                '' DCBus offset
                m_interval_array(0) = CLng(Me.m_DCBus_Offset.Text) And 65535
                m_interval_array(1) = (CLng(Me.m_DCBus_Offset.Text) And &HFFFF0000) >> 16

                m_srv.PresetMultipleRegisters(247, 9988, 2, m_interval_array)

            Catch ex As InvalidCastException
                ' A field that is empty or not a number keeps the dialog open.
                MsgBox(ex.Message)
                Exit Sub
            Finally
                ' Runs both on success and after a bad field, so register 539 is reset even when
                ' the dialog stays open.
                m_interval_array(0) = 0

                m_srv.PresetSingleRegister(247, 539, m_interval_array(0))
            End Try

        End If

        ' When not connected, nothing is written, yet the dialog still closes with OK.
        DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ProductCodeHelp.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only an OK from the helper replaces the typed product code.
            Me.m_productcode.Text = CStr(ProductCodeHelp.Result)
        End If
    End Sub

    Private Sub ServoSecrets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim m_interval_array As Object

        Dim my_vtype As VariantType

        my_vtype = CType(0, VariantType)

        m_interval_array = CType(my_vtype, Object)

        ' When not connected, the fields keep whatever text they start with.
        If m_CONNECTED Then

            '' Vendor ID
            Dim m_address As Integer = 641

            m_srv.ReadOutputRegisters(247, m_address, 2, m_interval_array)

            ' Joins the low and high words, so 4464 + 1 * 65536 gives 70000, the inverse of the
            ' split done on OK.
            Me.m_vendorid.Text = m_interval_array(0) + m_interval_array(1) * 65536

            '' Vendor Product Code

            m_address = 643
            m_srv.ReadOutputRegisters(247, m_address, 2, m_interval_array)

            Me.m_productcode.Text = m_interval_array(0) + m_interval_array(1) * 65536

            '' Revision Number

            m_address = 645
            m_srv.ReadOutputRegisters(247, m_address, 2, m_interval_array)

            Me.m_revnum.Text = m_interval_array(0) + m_interval_array(1) * 65536

            '' Serial Number

            m_address = 647
            m_srv.ReadOutputRegisters(247, m_address, 2, m_interval_array)

            Me.m_serialnum.Text = m_interval_array(0) + m_interval_array(1) * 65536

            '' DCBus offset

            m_address = 649
            m_srv.ReadOutputRegisters(247, m_address, 2, m_interval_array)

            Me.m_DCBus_Offset.Text = m_interval_array(0) + m_interval_array(1) * 65536

        End If

    End Sub
End Class
