Imports RalroRixUtil.Model.Compress.ItemModel

Namespace Model.Compress
    ''' <summary>
    ''' 生成する圧縮クラスとそのコンストラクタ引数
    ''' </summary>
    Public Class CompressCallClassModel
        ''' <summary>
        ''' The type to create; ClassConstractors holds the arguments for its constructor.
        ''' </summary>
        Public Property CompressClass As Type
        Public Property ClassConstractors As Object()
        Public Property TargetModel As AbstractCompressItemModel
    End Class
End Namespace
