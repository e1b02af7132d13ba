/*
 * Hot spot style codes: Default is -1, the styles run from 0 to 3, and Colored is set apart at 64.
 */
namespace WSESSIONLib
{
	public enum wHotSpotStyleEnum
	{
		wHotSpotStyleDefault = -1,
		wHotSpotStyleTransparent = 0,
		wHotSpotStyleRaised = 1,
		wHotSpotStyleInset = 2,
		wHotSpotStyleTextBox = 3,
		wHotSpotStyleColored = 64
	}
}
