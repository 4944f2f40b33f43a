Imports System.Xml.Serialization

''' <summary>
''' プレイリストの1行になる項目の基底クラス
''' </summary>
Public MustInherit Class PlayListItemBaseModel
    Inherits ProjectData

    ''' <summary>
    ''' 項目の固有値
    ''' </summary>
    <XmlElement("UniqId")>
    Public Property UniqId As String

    ''' <summary>
    ''' プレイリストの表示行. 表示を作り直すたびに設定される.
    ''' </summary>
    <XmlIgnore()>
    Public Property ReleationRow As DataGridViewRow

    ''' <summary>
    ''' プレイリストの値列に表示する文字列
    ''' </summary>
    Public MustOverride Function GetValueString() As String

End Class
