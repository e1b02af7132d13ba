/*
 * Cursor shape codes: values 0 to 5 run in sequence, and Custom stands apart at 99.
 */
namespace WSESSIONLib
{
	public enum wCursorShapeEnum
	{
		wCursorShapeDefault = 0,
		wCursorShapeArrow = 1,
		wCursorShapeUpArrow = 2,
		wCursorShapeCross = 3,
		wCursorShapeIBeam = 4,
		wCursorShapeHourglass = 5,
		wCursorShapeCustom = 99
	}
}
