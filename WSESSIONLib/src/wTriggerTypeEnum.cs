/*
 * Trigger types numbered implicitly from Any 0 to DataText 5.
 */
namespace WSESSIONLib
{
	public enum wTriggerTypeEnum
	{
		wTriggerTypeAny,
		wTriggerTypeText,
		wTriggerTypeMatch,
		wTriggerTypeLineText,
		wTriggerTypeLineMatch,
		wTriggerTypeDataText
	}
}
