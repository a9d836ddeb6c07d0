' Types that mirror a wallet and address payload for data-contract serialization, with BlockWall
' as the root object. BlockWall holds flags, an info block, wallet totals, per-address summaries
' and a transaction list, and each transaction nests its inputs and outputs. The types hold no
' logic or shared state. No DataMember sets a Name, so each property name is the exact wire key,
' and renaming one stops it from mapping.
Imports System.Runtime.Serialization

''' <summary>
''' Root object of the payload. Members absent from the input stay at their defaults (Nothing, 0 or
''' False), so callers should check the lists and nested objects before use.
''' </summary>
<DataContract()> Public Class BlockWall
    <DataMember()> Public Property recommend_include_fee As Boolean
    <DataMember()> Public Property sharedcoin_endpoint As String

    <DataMember()> Public Property info As BlochainAddressGenericInfo
    <DataMember()> Public Property wallet As AlterWallet
    <DataMember()> Public Property addresses As List(Of AlterBitcoinAddress)
    <DataMember()> Public Property txs As List(Of AlterTransaction)
End Class

<DataContract()> Public Class BlochainAddressGenericInfo
    <DataMember()> Public Property conversion As String
    <DataMember()> Public Property nconnected As Integer
    ''' <summary>
    ''' symbol_local and symbol_btc share one type, so a change to AlterBlockchainGenericSimblos
    ''' alters both.
    ''' </summary>
    <DataMember()> Public Property symbol_local As AlterBlockchainGenericSimblos
    <DataMember()> Public Property symbol_btc As AlterBlockchainGenericSimblos
End Class
<DataContract()> Public Class AlterBlockchainGenericSimblos
    <DataMember()> Public Property symbol As String
    <DataMember()> Public Property code As String
    <DataMember()> Public Property symbolAppearsAfter As Boolean
    <DataMember()> Public Property name As String
    <DataMember()> Public Property local As Boolean
    <DataMember()> Public Property conversion As String
    <DataMember()> Public Property latest_block As AlterBlock
End Class
<DataContract()> Public Class AlterBlock
    ''' <summary>
    ''' Every block field is a String, so numeric values arrive as text and callers must parse them.
    ''' </summary>
    <DataMember()> Public Property height As String
    <DataMember()> Public Property block_index As String
    <DataMember()> Public Property hash As String
    <DataMember()> Public Property time As String
End Class

<DataContract()> Public Class AlterWallet
    <DataMember()> Public Property n_tx As UInteger
    <DataMember()> Public Property n_tx_filtered As UInteger
    ''' <summary>
    ''' The totals here are Strings while final_balance is ULong, but AlterBitcoinAddress types all
    ''' three as ULong, so the two classes need different handling.
    ''' </summary>
    <DataMember()> Public Property total_received As String
    <DataMember()> Public Property total_sent As String
    <DataMember()> Public Property final_balance As ULong
End Class

<DataContract()> Public Class AlterBitcoinAddress
    <DataMember()> Public Property address As String
    <DataMember()> Public Property n_tx As UInteger
    <DataMember()> Public Property total_received As ULong
    <DataMember()> Public Property total_sent As ULong
    <DataMember()> Public Property final_balance As ULong
End Class

<DataContract()> Public Class AlterTransaction
    <DataMember()> Public Property ver As UInteger
    <DataMember()> Public Property inputs As List(Of AlterTransactionInput)
    <DataMember()> Public Property block_height As String
    <DataMember()> Public Property relayed_by As String
    ''' <summary>
    ''' Outputs use the same AlterTransactionPreOut type as each input's prev_out.
    ''' </summary>
    <DataMember()> Public Property out As List(Of AlterTransactionPreOut)
    <DataMember()> Public Property lock_time As Integer
    <DataMember()> Public Property result As String
    <DataMember()> Public Property size As UInteger
    <DataMember()> Public Property balance As ULong
    <DataMember()> Public Property double_spend As Boolean
    <DataMember()> Public Property time As UInteger
    <DataMember()> Public Property tx_index As String
    <DataMember()> Public Property vin_sz As UInteger
    <DataMember()> Public Property hash As String
    <DataMember()> Public Property vout_sz As UInteger
End Class

<DataContract()> Public Class AlterTransactionInput
    <DataMember()> Public Property sequence As String
    <DataMember()> Public Property prev_out As AlterTransactionPreOut
    <DataMember()> Public Property script As String
End Class
