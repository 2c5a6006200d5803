/*
 * Declares a COM contract that draws an image, given as an IUnknown pointer, onto a device
 * context, or reports its size.
 */
using System;
using System.Runtime.InteropServices;

namespace Alnonix.OCXHelper
{
	#region OCXHelper interface

	[Guid("9bb05238-1e78-30b1-80c9-0ce404c69e2b")]
	public interface IOCXHelper
	{
		void Draw(IntPtr hDC, IntPtr imgIUnknown, int x, int y, int w, int h);

		void GetSize(IntPtr imgIUnknown, out int w, out int h);

	}

	#endregion // OCXHelper interface
}
