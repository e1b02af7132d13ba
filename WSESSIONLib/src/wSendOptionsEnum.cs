/*
 * Send options numbered implicitly: None is 0 and AppendCr is 1.
 */
namespace WSESSIONLib
{
	public enum wSendOptionsEnum
	{
		wSendOptionsNone,
		wSendOptionsAppendCr
	}
}
