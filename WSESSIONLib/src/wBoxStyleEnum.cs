/*
 * Box style values: border kinds take 0 to 4, side borders take 16 to 64 (Block 48 equals Single
 * 16 plus Double 32), and NoFill 256 and Merge 512 sit above them.
 */
namespace WSESSIONLib
{
	public enum wBoxStyleEnum
	{
		wBoxStyleNoBorder = 0,
		wBoxStyleSingleBorder = 1,
		wBoxStyleDoubleBorder = 2,
		wBoxStyleBlockBorder = 3,
		wBoxStyleSolidBorder = 4,
		wBoxStyleSingleSideBorder = 16,
		wBoxStyleDoubleSideBorder = 32,
		wBoxStyleBlockSideBorder = 48,
		wBoxStyleSolidSideBorder = 64,
		wBoxStyleNoFill = 256,
		wBoxStyleMerge = 512
	}
}
