/*
 * Text effect codes: apart from Normal 0, each is a distinct power of two from 1 to 0x20.
 */
namespace WSESSIONLib
{
	public enum wTextEffectEnum
	{
		wTextEffectNormal = 0,
		wTextEffectHighlight = 1,
		wTextEffectReverse = 2,
		wTextEffectFlash = 4,
		wTextEffectUnderline = 8,
		wTextEffectBold = 0x10,
		wTextEffectSecret = 0x20
	}
}
