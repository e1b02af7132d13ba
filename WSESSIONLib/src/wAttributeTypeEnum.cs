/*
 * Attribute kinds as numbers. Font is implicitly 2, Color 12 equals ForeColor 4 plus BackColor 8,
 * and All 31 sets every bit from 1 to 16.
 */
namespace WSESSIONLib
{
	public enum wAttributeTypeEnum
	{
		wAttributeTypeEffect = 1,
		wAttributeTypeFont,
		wAttributeTypeForeColor = 4,
		wAttributeTypeBackColor = 8,
		wAttributeTypeColor = 12,
		wAttributeTypeUser = 16,
		wAttributeTypeAll = 31
	}
}
