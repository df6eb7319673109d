''' <summary>
''' Plain data holders of the I80 and I40 reports, in setSclData's style: public String fields that
''' start as "".
''' </summary>
Public Class setBMSP0102Data
    ''' <summary>
    ''' Each field is a public field, not a property, so property-based binding such as a
    ''' DataGridView DataSource does not list them. An unset field reads as "" rather than Nothing,
    ''' so a blank value and one never set look the same.
    ''' </summary>
    Public FBMSP01_INDEX_KEY As String = ""
    Public FBMSP01_CNAME As String = ""
    Public FBMSP01_IDENTIFY_NO As String = ""
    Public FBMSP01_TEL_NO As String = ""
    Public FBMSP01_O_ADDR As String = ""
    Public FBMSP01_H_ADDR As String = ""
    Public FBMSP01_ADDR As String = ""
    Public FBMSP02_OFFICE_NAME As String = ""
    Public FBMSP02_C_NAME As String = ""
    Public FBMSP02_COM_ID_WORD_DESC As String = ""
    Public FBMSP02_COM_ID_WORD As String = ""
    Public FBMSP02_COM_ID_NO As String = ""
    Public FBMSP02_COM_ID_NO1 As String = ""
    Public FBMSP02_TEL_NO As String = ""
    Public FBMSP02_COM_ZIP As String = ""
    Public FBMSP02_COM_ZIP_DESC As String = ""
    Public FBMSP02_COM_ADDRESS As String = ""
    Public FBMSLAN_DIST As String = ""
    Public FBMSLAN_SECTION As String = ""
    Public FBMSLAN_ROAD_NO1 As String = ""
    Public FBMSLAN_ROAD_NO2 As String = ""
    Public FBMSLAN_DIST_DESC As String = ""
    Public FBMSBASE_USE_CATEGORY_CODE1 As String = ""
    Public FBMSBASE_LICENSE As String = ""
    Public FBMSBASE_LICENSE_OLD As String = ""
End Class

''' <summary>
''' The last three fields are named without the leading F that the other fields here carry, unlike
''' the matching fields of setBMSSTAIR_I40_Data, so code that refers to them by name must spell them
''' as they stand.
''' </summary>
Public Class setBMSSTAIRData
    Public FBMSSTAIR_INDEX_KEY As String = ""
    Public FBMSSTAIR_STORY_CODE As String = ""
    Public FBMSSTAIR_STORY_ARCE_OLD As String = ""
    Public FBMSSTAIR_USAGE_CODE1_DESC_OLD As String = ""
    Public FBMSSTAIR_USAGE_CODE1_OLD As String = ""
    Public FBMSSTAIR_STORY_AREA As String = ""
    Public FBMSSTAIR_USAGE_CODE1_DESC As String = ""
    Public FBMSSTAIR_USAGE_CODE1 As String = ""
    Public BMSSTAIR_STORY_CODE_TEAR As String = ""
    Public BMSSTAIR_STORY_AREA_TEAR As String = ""
    Public BMSSTAIR_STORY_HEIGHT_TEAR As String = ""
End Class

Public Class setBMSMEMOData
    Public FBMSMEMO_DESE As String = ""
End Class

''' <summary>
''' Unlike setBMSSTAIRData, each group here (current, old and tear) has a code, an area and a
''' height. Only the usage description is kept, not the usage code.
''' </summary>
Public Class setBMSSTAIR_I40_Data
    Public FBMSSTAIR_INDEX_KEY As String = ""
    Public FBMSSTAIR_STORY_CODE As String = ""
    Public FBMSSTAIR_STORY_AREA As String = ""
    Public FBMSSTAIR_STORY_HEIGHT As String = ""
    Public FBMSSTAIR_USAGE_CODE1_DESC As String = ""
    Public FBMSSTAIR_STORY_CODE_OLD As String = ""
    Public FBMSSTAIR_STORY_ARCE_OLD As String = ""
    Public FBMSSTAIR_STORY_HEIGHT_OLD As String = ""
    Public FBMSSTAIR_STORY_CODE_TEAR As String = ""
    Public FBMSSTAIR_STORY_AREA_TEAR As String = ""
    Public FBMSSTAIR_STORY_HEIGHT_TEAR As String = ""
End Class

Public Class setBMSBASE_I40_17_Data
    Public FINDEX_KEY As String = ""
    Public FUSE_CATEGORY_CODE1 As String = ""
    Public FUSE_CATEGORY_CODE1_DESC As String = ""
    ''' <summary>
    ''' If FBASE_AREA_*, FFLOOR_ALL or FPRICE is parsed as a number, an unset one is "", which
    ''' Double.Parse rejects with a FormatException, so check it before any arithmetic.
    ''' </summary>
    Public FBASE_AREA_ARC As String = ""
    Public FBASE_AREA_SHRINK As String = ""
    Public FBASE_AREA_OTHER As String = ""
    Public FBASE_AREA_TOTAL As String = ""
    Public FFLOOR_ALL As String = ""
    Public FPRICE As String = ""
    Public FBUILDING_KIND1_DESC As String = ""
    Public FBUILDING_KIND2_DESC As String = ""
    Public FBUILDING_KIND3_DESC As String = ""
    Public PUBLIC_CODE As String = ""
End Class

''' <summary>
''' This class and setBMSP04_I40_18_Data have the same shape: FINDEX_KEY plus two text fields.
''' </summary>
Public Class setBMSP03_I40_18_Data
    Public FINDEX_KEY As String = ""
    Public FCNAME As String = ""
    Public FOFFICE_NAME As String = ""
End Class

Public Class setBMSP04_I40_18_Data
    Public FINDEX_KEY As String = ""
    Public FBOSS As String = ""
    Public FCOMPANY_NAME As String = ""
End Class
