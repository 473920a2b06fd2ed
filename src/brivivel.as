// brivivel.as: the overlay's transition script for its text windows.
// NorroLia lists the transitions from the case lines between the two search markers;
// a [Brivivel:Name] on a case line gives the name it shows.
package {
	import flash.display.DisplayObject;
	import fl.transitions.Tween;

	public class BrivivelTransition {
		public static function play(type:String, target:DisplayObject, speed:Number):void {
			// [Brivivel:Search:Start]
			switch (type) {
				case 'tnet_instant' :
					target.alpha = 1;
					break;
				case 'tnet_fade' : // [Brivivel:Fade]
					new Tween(target, "alpha", null, 0, 1, speed, true);
					break;
				case 'tnet_slide' :
					new Tween(target, "x", null, target.x - target.width, target.x, speed, true);
					break;
			}
			// [Brivivel:Search:End]
		}
	}
}
